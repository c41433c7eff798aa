Imports System.Globalization
Imports MySql.Data.MySqlClient
Imports RenviFen

' The instrument against the stand-in of stubs/renvifen_instrument: each test starts a socat
' pseudo-terminal pair (/dev/ttyS96 for RenviFen, /dev/ttyS97 for the stand-in) and the stand-in, then drives
' the program's own windows. The test host needs LD_PRELOAD of stubs/ptyshim (SerialPort on a pseudo-terminal
' under Mono); the download's import uses the MariaDB server of the README.
Public Class InstrumentTests
    Implements IDisposable

    Private Const Porta As String = "/dev/ttyS96"
    Private socat, strumento As Process
    Private ReadOnly chiudi As New Timer With {.Interval = 100}
    Private confermo As Boolean     ' message boxes answered OK instead of closed
    Private ReadOnly lavoro As String = Path.Combine(Path.GetTempPath(), "rf_instrument_" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        MainWindowTests.UnaEsecuzioneAllaVolta()   ' its main window uses the files of HOME too
        ' Message boxes are answered with OK; the instrument's description closes once it allows it (2 s).
        AddHandler chiudi.Tick, Sub()
                                    For Each d In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "MessageBoxForm" OrElse TypeOf x Is FormDescrizioneStrumentoConnesso).ToList()
                                        If confermo AndAlso d.Modal Then d.DialogResult = DialogResult.OK Else d.Close()
                                    Next
                                End Sub
        chiudi.Start()
        Directory.CreateDirectory(lavoro)
        socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=/dev/ttyS96 pty,raw,echo=0,link=/dev/ttyS97") With {.UseShellExecute = False})
        For i = 1 To 50
            If File.Exists("/dev/ttyS96") AndAlso File.Exists("/dev/ttyS97") Then Exit For
            Threading.Thread.Sleep(100)
        Next
    End Sub

    Private Sub Strumento_Avvia(ByVal ParamArray opzioni() As String)
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RenviFenInstrument.exe")
        strumento = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" /dev/ttyS97 {1}", exe, String.Join(" ", opzioni))) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        strumento.StandardOutput.ReadLine()   ' "ready on ..."
    End Sub

    ' The main window, as the program makes it; it connects with the port of SerialConn.txt.
    Private Function Principale(ByVal seriale As String) As MDIParent1
        dataCurr_MySQL = New Data.DataTable("MySQL_CurrentSession")   ' New adds its columns to it
        Dim f = Global.RenviFen.My.MyProject.Forms.MDIParent1
        f.Show()
        Attendi(300)
        File.WriteAllText(DirectFiles & "\SerialConn.txt", seriale & ";38400;ENG;1" & Environment.NewLine)
        fg_Select_device_show_on_connect = False
        fg_HD32_3TC_device_selected = False
        fg_RicercaAutomatica = False
        CartellaDiLavoro = lavoro
        Return f
    End Function

    Private Shared Sub Attendi(ByVal ms As Integer, Optional ByVal finito As Func(Of Boolean) = Nothing)
        Dim fine = Date.Now.AddMilliseconds(ms)
        While Date.Now < fine AndAlso (finito Is Nothing OrElse Not finito())
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ' Connect as the user does; the instrument is then known to the whole program.
    Private Function Connetti(Optional ByVal seriale As String = Porta) As MDIParent1
        Dim f = Principale(seriale)
        f.TSB_Connect.PerformClick()
        Attendi(20000, Function() fg_connesso <> 0 AndAlso Not f.BackgroundWorker1.IsBusy AndAlso Application.OpenForms.OfType(Of FormDescrizioneStrumentoConnesso).Count = 0)
        Return f
    End Function

    <Fact>
    Public Sub Connect_finds_the_instrument_and_reads_its_description()
        Strumento_Avvia("A")
        Dim f = Connetti()
        Assert.Equal(1, fg_connesso)
        Assert.Equal(2, SerialON)
        Assert.Equal(Prog_A, ProgrammaOperativo)
        Assert.Equal({"Model HD32.1 prog.A", "HD32.1 Thermal Microclimate", "01", "05", "SN=12345678"}, {model_name_high, model_name_low, firmware_ver_HIGH, firmware_ver_LOW, sernum_rx})
        Assert.Equal({"Pt100 Tw HP3201.2", "2025/01/10", "21045678"}, {DescriptionCh(0).ch_probe, DescriptionCh(0).ch_cal, DescriptionCh(0).ch_sn})
        Assert.Equal("Probe = not present", DescriptionCh(7).ch_probe)
        Assert.Contains("12345678", f.ToolStripStatusLabel2.Text)
        Assert.Equal(Porta & ";38400;", File.ReadAllText(DirectFiles & "\SerialConn.txt").Substring(0, Porta.Length + 7))
    End Sub

    ' An instrument unplugged from USB takes its port away: the port cannot be opened.
    <Fact>
    Public Sub Connect_without_an_instrument_gives_the_message_and_stays_disconnected()
        Dim f = Connetti("/dev/ttyS98")
        Assert.Equal(-1, fg_connesso)
        Assert.Equal(0, SerialON)
        Assert.Equal(Drawing.Color.Red, f.ToolStripStatusLabel2.BackColor)
    End Sub

    <Fact>
    Public Sub Clock_is_read_and_set_to_the_PC_time()
        Strumento_Avvia("A")
        Connetti()
        Dim c = Global.RenviFen.My.MyProject.Forms.FormClock
        c.Show()
        Attendi(300)
        Dim scarto = Function() (Date.Parse(c.Label4.Text) - Date.Parse(c.Label2.Text)).TotalSeconds
        Assert.InRange(scarto(), -200, -194)           ' the stand-in runs 3 min 17 s behind
        c.Button2.PerformClick()
        Assert.InRange(scarto(), -1, 1)
    End Sub

    <Fact>
    Public Sub Download_writes_a_log_file_that_imports_into_measures()
        Strumento_Avvia("A")
        Dim f = Connetti()
        Dim d = Global.RenviFen.My.MyProject.Forms.FormScaricoDati
        d.Show()
        Attendi(1000, Function() d.dataGridView1.Rows.Count > 0)
        Assert.Equal({"001", "0024"}, {d.dataGridView1.Rows(0).Cells(1).Value.ToString, d.dataGridView1.Rows(0).Cells(4).Value.ToString})
        d.dataGridView1.Rows(0).Cells(0).Value = True
        d.DumpToolStripButton.PerformClick()
        Dim nome As String = d.dataGridView1.Rows(0).Cells(7).Value.ToString
        Dim righe() As String = File.ReadAllLines(nome)
        Assert.Equal("Dump Log n.= 001A", righe(0))
        Assert.Equal(240, righe.Count(Function(r) r.StartsWith("Date=")))
        Assert.Equal(1, f.VerificaFile(nome))

        ' the import as the file tree runs it, of the log with the subject's Met= and Clo= lines
        Dim campione = Array.FindIndex(righe, Function(r) r.StartsWith("Sample"))
        File.WriteAllLines(nome, righe.Take(campione).Concat({"Met=1.2", "Clo=0.5"}).Concat(righe.Skip(campione)))
        fg_MySQL_Connect = True
        BackWorkers = {New ComponentModel.BackgroundWorker With {.WorkerReportsProgress = True}}
        Assert.Equal(0, ParsingDumpMemory(0, lavoro, Path.GetFileName(nome), "data_instrument_test"))
        Assert.Equal({"Tw", "Ta", "Va"}, {meas(0).meas_name, meas(2).meas_name, meas(5).meas_name})
        Using c As New MySqlConnection("server=127.0.0.1;port=23306;user id=root;password=root")
            c.Open()
            Assert.Equal(240L, CLng(New MySqlCommand("select count(*) from db_renvifen.data_instrument_test", c).ExecuteScalar()))
            Dim primo() As String = righe.First(Function(r) r.StartsWith("Date=")).Split(";"c)
            Assert.Equal(Double.Parse(primo(3), CultureInfo.InvariantCulture), CDbl(New MySqlCommand("select MEAS_3 from db_renvifen.data_instrument_test order by DATE_TIME limit 1", c).ExecuteScalar()))
            Call New MySqlCommand("drop table db_renvifen.data_instrument_test", c).ExecuteNonQuery()
        End Using
    End Sub

    <Fact>
    Public Sub HD37_download_fills_the_session_row_with_its_file()
        Strumento_Avvia("IAQ")
        Connetti()
        Assert.Equal(Prog_IAQ, ProgrammaOperativo)
        Dim d = Global.RenviFen.My.MyProject.Forms.FormScaricoDati_HD37
        d.Show()
        Attendi(1000, Function() d.dataGridView1.Rows.Count > 0)
        Assert.Equal(3, d.dataGridView1.Rows.Count)
        d.dataGridView1.Rows(2).Cells(0).Value = True
        d.DumpToolStripButton.PerformClick()
        Dim nome As String = d.dataGridView1.Rows(2).Cells(8).Value.ToString
        Dim righe() As String = File.ReadAllLines(nome)
        Assert.Equal({"Dump Log n.= 003A", "Model HD37AB1347"}, righe.Take(2).ToArray)
        Assert.Equal(95, righe.Count(Function(r) r.StartsWith("Date=")))
        Assert.StartsWith("Sample interval= 60sec;CO2;ppm;", righe.First(Function(r) r.StartsWith("Sample")))
        ' Erasing the memory: an instrument that does not reply leaves the list; one that replies clears it.
        confermo = True
        strumento.Kill()
        strumento.WaitForExit()
        d.ToolStripButton1.PerformClick()
        Assert.Equal(3, d.dataGridView1.Rows.Count)
        Strumento_Avvia("IAQ")
        d.ToolStripButton1.PerformClick()
        Assert.Equal(0, d.dataGridView1.Rows.Count)
    End Sub

    <Fact>
    Public Sub Monitor_reads_the_RA_header_then_charts_live_records()
        Strumento_Avvia("A")
        Connetti()
        Dim r = Global.RenviFen.My.MyProject.Forms.ImpostaRateMonitor
        r.Show()
        r.Button1.PerformClick()                       ' START with the default choice: Tw, Tg, Ta, Pr on chart 1
        Dim g = Global.RenviFen.My.MyProject.Forms.FormGrafico_1
        Attendi(6000, Function() g.List2.Count >= 3)
        Assert.Equal({"Tw", "Tg", "Ta", "Pr", "RH", "Va", "Tr", "WBGT(i)", "WBGT(o)"}, ValRx.Take(9).ToArray)
        Assert.Equal({"°C", "hPa", "%", "m/s"}, {UnitMeasTemp, UnitMeasPressure, UnitMeasRh, UnitMeasVelocity})
        Dim csv() As String = File.ReadAllLines(DirectFiles & "\MonitorFile.csv", Text.Encoding.Default)
        Assert.Equal("Dump Log n.= 00A", csv(0))
        Assert.Contains("Sample interval= 1sec;Tw; C;Tg; C;Ta; C;Pr;hPa;RH;%;Va;m/s;Tr; C;WBGT(i); C;WBGT(o); C;WCI; C;", csv)
        Assert.InRange(g.List2.Count, 3, 100)
        Assert.Equal(g.List2(g.List2.Count - 1).Y, g.GaugeContainer3.Values("Default").Value)
        Assert.InRange(g.List2(0).Y, 21, 27)           ' Ta of the stand-in's climate
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' the pair and the stand-in go first, whatever the windows do when they are disposed
        If strumento IsNot Nothing AndAlso Not strumento.HasExited Then strumento.Kill() : strumento.WaitForExit()
        socat.Kill()
        socat.WaitForExit()
        File.Delete("/dev/ttyS96")
        File.Delete("/dev/ttyS97")
        chiudi.Dispose()
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        fg_connesso = -1
        SerialON = 0
        Directory.Delete(lavoro, True)
    End Sub
End Class
