Imports System.Data
Imports System.Drawing
Imports System.Globalization
Imports MySql.Data.MySqlClient
Imports RenviFen

' The main window, made as the program makes it (My.Forms.MDIParent1, the MainForm) and
' shown, so New, Load and Shown run. Its files folder is $HOME/RenviFenini: test.runsettings gives the
' tests a HOME of their own. MySQL is the MariaDB server of the README (127.0.0.1:23306, root/root).
Public Class MainWindowTests
    Implements IDisposable

    Private Shared ReadOnly Cartella As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "RenviFenini")
    Private Shared ReadOnly Prova As String = Path.Combine(Cartella, "eb7857ddde7c9ffddac14f0d")

    ' Closes every message box the code opens, as a user pressing OK.
    Private ReadOnly chiudi As New Timer With {.Interval = 100}

    ' Every run of these tests on the machine has the same HOME (test.runsettings), so the same files:
    ' a run waits (10 min at most) for this lock before it starts the program there and keeps it until
    ' its process ends.
    Private Shared blocco As FileStream

    Friend Shared Sub UnaEsecuzioneAllaVolta()
        If blocco IsNot Nothing Then Return
        blocco = New FileStream(Path.Combine(Path.GetDirectoryName(Cartella), ".renvifen_tests.lock"), FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite)
        For i = 1 To 1200
            Try
                blocco.Lock(0, 1) : Return
            Catch ex As IOException
                Threading.Thread.Sleep(500)
            End Try
        Next
    End Sub

    Public Sub New()
        UnaEsecuzioneAllaVolta()
        AddHandler chiudi.Tick, Sub()
                                    For Each d In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                        d.Close()
                                    Next
                                End Sub
        chiudi.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        chiudi.Dispose()
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        For Each fi In {".dl1", "_1.dl1", "_2.dl1"} ' the next start is a first one for the trial period
            File.Delete(Prova & fi)
        Next
    End Sub

    ' Each start is the program's first in its process: the session table New fills is made anew.
    Private Shared Function Avvia() As MDIParent1
        Variabili.dataCurr_MySQL = New DataTable("MySQL_CurrentSession")
        Dim f = Global.RenviFen.My.MyProject.Forms.MDIParent1
        f.Show()
        Attendi(300)
        Return f
    End Function

    Private Shared Sub Attendi(ByVal ms As Integer)
        Dim fine = Date.Now.AddMilliseconds(ms)
        While Date.Now < fine
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ' The first value of a query on db_renvifen.
    Private Shared Function Conta(ByVal sql As String) As Long
        Using c As New MySqlConnection("server=127.0.0.1;port=23306;user id=root;password=root;database=db_renvifen")
            c.Open()
            Return CLng(New MySqlCommand(sql, c).ExecuteScalar())
        End Using
    End Function

    ' Waits (30 s at most) until the import's worker has ended and written the table's infonet row.
    Private Shared Sub AttendiImportazione(ByVal tabella As String)
        For i = 1 To 300
            If Conta($"select count(*) from infonet where tablename='{tabella}'") = 1 AndAlso Not BackWorkers.Any(Function(w) w IsNot Nothing AndAlso w.IsBusy) Then Exit For
            Attendi(100)
        Next
    End Sub

    <Fact>
    Public Sub First_start_sets_up_the_files_folder_connects_MySQL_and_lists_the_working_folder()
        If Directory.Exists(Cartella) Then Directory.Delete(Cartella, True)
        Dim lavoro = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "DL10_Data")
        Directory.CreateDirectory(lavoro)
        File.WriteAllText(Path.Combine(lavoro, "start.txt"), "x")
        Dim f = Avvia()

        Assert.Equal(Cartella, Variabili.DirectFiles)
        For Each nome In {"SerialConn.txt", "ConfigSog.txt", "Stringhe_PMV_ENG.txt", "Graph_Ta.bmp", "VisForm.txt", "MySQL_CurrentSession.xml", "ConnectionType.txt"}
            Assert.True(File.Exists(Path.Combine(Cartella, nome)), nome)
        Next
        Assert.True(fg_MySQL_Connect)
        Assert.Equal(Color.Green, f.MySQL_status.BackColor)
        Using c As New MySqlConnection("server=127.0.0.1;port=23306;user id=root;password=root")
            c.Open()
            Assert.Equal(1L, CLng(New MySqlCommand("select count(*) from information_schema.tables where table_schema='db_renvifen' and table_name='infonet'", c).ExecuteScalar()))
        End Using
        Assert.Equal(lavoro, f.ExpTree1.RootItem.Path)
        Assert.Contains(f.Lv1.Items.Cast(Of ListViewItem), Function(i) i.Text = "start.txt")
    End Sub

    ' Days since the first start, the count seen at the last start (_1) and the licensed days (_2):
    ' a count below the stored one is a clock set back, beyond the period an expired licence; an
    ' unlimited (the default) or running period starts normally.
    <Theory>
    <InlineData(0, "40", "Illimitata", False, "40")>
    <InlineData(100, "0", "90", False, "0")>
    <InlineData(30, "0", "90", True, "30")>
    <InlineData(5, Nothing, Nothing, True, "0")>
    Public Sub Trial_period_rules(ByVal giorni As Integer, ByVal contati As String, ByVal periodo As String, ByVal valida As Boolean, ByVal contatiDopo As String)
        Directory.CreateDirectory(Cartella)
        File.Delete(Prova & "_1.dl1") : File.Delete(Prova & "_2.dl1")
        File.WriteAllText(Prova & ".dl1", Date.Today.AddDays(-giorni).ToString("yyyy/MM/dd", CultureInfo.InvariantCulture))
        If contati IsNot Nothing Then File.WriteAllText(Prova & "_1.dl1", contati) : File.WriteAllText(Prova & "_2.dl1", periodo)

        Dim f = Avvia()
        Attendi(2500) ' one tick of Timer1, which locks the window of an invalid licence

        Assert.Equal(valida, LicenzaValida)
        Assert.Equal(contatiDopo, File.ReadAllText(Prova & "_1.dl1"))
        Assert.Equal(If(periodo, "Illimitata"), File.ReadAllText(Prova & "_2.dl1"))
        Assert.Equal(valida, f.ToolStrip1.Enabled)
        Assert.Equal(Not valida, Application.OpenForms.OfType(Of FormRichiestaLicenza).Any())
    End Sub

    <Fact>
    Public Sub Selecting_a_folder_lists_its_folders_then_its_files_with_their_columns()
        Dim f = Avvia()
        Dim dir = Path.Combine(Path.GetTempPath(), "rf_list_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(dir, "Site B"))
        File.WriteAllText(Path.Combine(dir, "b.txt"), New String("x"c, 1536))
        File.WriteAllText(Path.Combine(dir, "a.csv"), "1;2")

        CartellaDiLavoro = dir
        f.CaricaDirectory()
        Attendi(300)

        Dim righe = f.Lv1.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Take(3).Select(Function(s) s.Text))).ToArray()
        Assert.Equal({"Site B||File Folder", "a.csv|3 Bytes|CSV File", "b.txt|2 KB|TXT File"}, righe)
        Directory.Delete(dir, True)
    End Sub

    ' A log of the working folder DL10_Data: clicked, it is imported; File > Delete, Yes removes the file,
    ' its tables and its infonet row.
    <Fact>
    Public Sub Deleting_an_imported_log_drops_its_tables_and_infonet_row()
        Dim lavoro = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "DL10_Data")
        Dim log = Path.Combine(lavoro, "hd32_3.dlg")
        Directory.CreateDirectory(lavoro)
        File.Copy(Path.Combine(AppContext.BaseDirectory, "data", "logs", "hd32_3.dlg"), log, True)
        Dim f = Avvia()
        CartellaDiLavoro = lavoro
        f.CaricaDirectory()
        Attendi(300)
        Dim tabelle = "select count(*) from information_schema.tables where table_schema='db_renvifen' and table_name in ('data_dl10_data_hd32_3_dlg', 'chart_data_dl10_data_hd32_3_dlg')"
        Dim riga = "select count(*) from infonet where tablename='data_dl10_data_hd32_3_dlg'"
        If Conta(riga) = 0 Then
            f.Lv1.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "hd32_3.dlg").Selected = True
            f.Lv1.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.Lv1, {EventArgs.Empty})
            AttendiImportazione("data_dl10_data_hd32_3_dlg")
        End If
        Assert.Equal(2L, Conta(tabelle))
        Assert.Equal(1L, Conta(riga))

        chiudi.Stop()
        Dim si As New Timer With {.Interval = 100}
        AddHandler si.Tick, Sub()
                                For Each d In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                    d.Controls.OfType(Of Button).First(Function(b) b.Text = "Yes").PerformClick()
                                Next
                            End Sub
        si.Start()
        f.Lv1.SelectedItems.Clear()
        f.Lv1.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "hd32_3.dlg").Selected = True
        f.ToolStripMenuItem4.PerformClick()
        si.Dispose()
        chiudi.Start()
        Assert.False(File.Exists(log))
        Assert.Equal(0L, Conta(tabelle))
        Assert.Equal(0L, Conta(riga))
    End Sub

    ' Import: a folder chosen in the import window, a log of it imported into the working folder and MySQL.
    <Fact>
    Public Sub Import_copies_a_log_of_a_folder_into_the_working_folder_and_MySQL()
        Dim f = Avvia()
        Dim origine = Path.Combine(Path.GetTempPath(), "rf_import_" & Guid.NewGuid().ToString("N"), "site_b")
        Directory.CreateDirectory(origine)
        File.Copy(Path.Combine(AppContext.BaseDirectory, "data", "logs", "hd32_3.dlg"), Path.Combine(origine, "hd32_3.dlg"))
        CartellaDiLavoro = Directory.CreateDirectory(Path.Combine(Path.GetDirectoryName(origine), "work")).FullName
        Using c As New MySqlConnection("server=127.0.0.1;port=23306;user id=root;password=root;database=db_renvifen")
            c.Open()
            Call New MySqlCommand("DROP TABLE IF EXISTS data_site_b_hd32_3_dlg, chart_data_site_b_hd32_3_dlg; DELETE FROM infonet WHERE tablename='data_site_b_hd32_3_dlg'", c).ExecuteNonQuery()
        End Using
        f.TSB_Import.PerformClick()
        Dim imp = Application.OpenForms.OfType(Of FormImport).Single()
        imp.ExpTree1.RootItem = ExpTreeLib.CShItem.GetCShItem(origine)
        imp.Lv1.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "hd32_3.dlg").Selected = True
        imp.TSB_Dump.PerformClick()
        AttendiImportazione("data_site_b_hd32_3_dlg")
        Assert.True(File.Exists(Path.Combine(CartellaDiLavoro, "site_b", "hd32_3.dlg")))
        Assert.Equal(53L, Conta("select count(*) from data_site_b_hd32_3_dlg"))
        imp.Close()
        Directory.Delete(Path.GetDirectoryName(origine), True)
    End Sub

    ' A report layout of the file list (File > View data) opens in the report viewer.
    <Fact>
    Public Sub Report_layout_opens_in_the_report_viewer()
        Dim f = Avvia()
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "rf_rpt_" & Guid.NewGuid().ToString("N"))).FullName
        File.WriteAllText(Path.Combine(dir, "Rich_Prod.rpt"), "layout")
        CartellaDiLavoro = dir
        f.CaricaDirectory()
        Attendi(300)
        f.Lv1.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "Rich_Prod.rpt").Selected = True
        f.NewToolStripMenuItem.PerformClick()
        Dim v = Application.OpenForms.OfType(Of FormVisualizzaReport).Single()
        Assert.Equal(Dizionario.StringaTesto(272), v.Text)
        Assert.Equal(Path.Combine(dir, "Rich_Prod.rpt"), v.CrystalReportViewer1.ReportSource)
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub About_shows_the_version_and_the_instrument_programs()
        Dim f = Avvia()
        f.AboutToolStripMenuItem.PerformClick()
        Dim a = Application.OpenForms.OfType(Of FormAbout).Single()
        Assert.Contains(GetType(FormAbout).Assembly.GetName().Version.ToString(), a.Label2.Text)
        Assert.Contains(NomeFirmwareA, a.Label4.Text)
        a.Button1.PerformClick()
        Assert.True(a.IsDisposed)
    End Sub

    <Fact>
    Public Sub Language_menu_rewrites_SerialConn_and_relabels_the_window()
        Dim f = Avvia()
        f.EnglishToolStripMenuItem.PerformClick()
        Dim inglese = f.TSB_Dump.Text
        Dim bandiera = f.LanguageToolStripMenuItem.Image

        f.ItalianToolStripMenuItem.PerformClick()

        Assert.Equal("ITA", Language)
        Assert.EndsWith(";ITA;1", File.ReadAllText(Path.Combine(Cartella, "SerialConn.txt")).Trim())
        Assert.Equal(Dizionario.StringaTesto(4), f.TSB_Dump.Text)
        Assert.NotEqual(inglese, f.TSB_Dump.Text)
        Assert.NotSame(bandiera, f.LanguageToolStripMenuItem.Image)
        f.EnglishToolStripMenuItem.PerformClick()
    End Sub

End Class
