Imports phs_calculator

' Drives the program's main form (the My.Forms default instance, as the program starts it) under Xvfb.
Public Class Form1Tests
    Implements IDisposable
    ''' <summary>
    ''' The program's folder, which holds the annex files copied with it.
    ''' </summary>
    Private Shared ReadOnly Bin As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>
    ''' Created once for the whole run and shared by the tests; files in it are deleted one by one
    ''' where needed.
    ''' </summary>
    Private Shared ReadOnly Tmp As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "phs_tests")).FullName
    ''' <summary>
    ''' Taken from the default instance for each test; after Dispose the next access yields a new
    ''' form with the startup inputs.
    ''' </summary>
    Private ReadOnly F As Form1 = Global.phs_calculator.My.MyProject.Forms.Form1

    Public Sub New()
        ' DoEvents lets Load and the first calculation finish before any assertion.
        F.Show() : Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        F.Dispose()
    End Sub

    ' Runs act on the next open window whose type is named typeName (the modal dialogs).
    Private Shared Sub Answer(typeName As String, act As Action(Of Form))
        ' The dialogs are modal, so the click that opens one blocks; this timer ticks inside the
        ' dialog's message loop and finds the window. It stops before act so act runs once, and
        ' act may arm further timers for nested dialogs.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType().Name = typeName)
                               If d IsNot Nothing Then t.Stop() : act(d)
                           End Sub
        t.Start()
    End Sub

    ' Types a full path into the next file dialog and confirms it.
    Private Shared Sub Pick(fn As String)
        Answer("DialogForm", Sub(d)
                                 ' The editable combo box of the file dialog is its file name
                                 ' field.
                                 d.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fn
                                 d.Controls.OfType(Of Button).First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                             End Sub)
    End Sub

    <Fact>
    Public Sub Start_LoadsIniPhaseAndCalculates()
        ' At startup the form loads phase 1: 40 °C air, 2.5 kPa vapour pressure and 480 minutes.
        Assert.Equal({40D, 2.5D, 480D}, {F.N_Tair.Value, F.VapourPressureInput.Value, F.N_duration.Value})
        Assert.Equal(37.5, CDbl(F.Label_finaltre.Text))
        ' Row 478 of the minute grid, compared to one decimal.
        Assert.Equal(37.5, CDbl(F.DataGridView1.Rows(478).Cells(1).Value), 1)
        Assert.True(File.Exists(Path.Combine(Variabili.directoryuser, "phs_ISO7933_Annex_F_10.txt")))
    End Sub

    <Fact>
    Public Sub LoadPhaseButton_ShowsAndCalculatesAnnexFile()
        Dim fn = Path.Combine(Bin, "phs_ISO7933_Annex_F_2.txt")
        ' The timer is armed before the click, since the dialog opens inside it.
        Pick(fn) : F.Button2.PerformClick()
        Assert.Equal({35D, 4D}, {F.N_Tair.Value, F.VapourPressureInput.Value})
        Assert.Equal(39.8, CDbl(F.Label_finaltre.Text))
        Assert.Equal(fn, F.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Public Sub Save_WritesSignedFileThatLoadsBack()
        Dim fn = Path.Combine(Tmp, "saved.txt")
        File.Delete(fn)
        F.N_Tair.Value = 38
        Pick(fn) : F.ToolStripButton1.PerformClick()
        Dim lines = File.ReadAllLines(fn)
        Assert.Equal(481, lines.Length)
        ' The first line is "phs_" plus the SHA1 of the remaining 480 lines, each joined with
        ' CRLF; 481 lines means the header plus one per minute.
        Assert.Equal("phs_" & F.ComputeSHA1(String.Concat(lines.Skip(1).Select(Function(l) l & vbCrLf))), lines(0))
        ' Changed before loading, so 38 can only come back from the file.
        F.N_Tair.Value = 30
        Pick(fn) : F.ToolStripButton2.PerformClick()
        Assert.Equal(38D, F.N_Tair.Value)
    End Sub

    <Fact>
    Public Sub Load_RefusesAlteredFile()
        Dim fn = Path.Combine(Tmp, "altered.txt")
        ' One value in the row of minute 480 changed breaks the signature; the form keeps 40 and
        ' an empty status.
        File.WriteAllText(fn, File.ReadAllText(Path.Combine(Bin, "phs_ISO7933_Annex_F_2.txt")).Replace(vbLf & "480;35;35;", vbLf & "480;36;35;"))
        Pick(fn) : F.ToolStripButton2.PerformClick()
        Assert.Equal(40D, F.N_Tair.Value)
        Assert.Equal("", F.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Public Sub Calculate_RecordsFirstMinuteRectalTemperatureReaches38()
        F.MetabolicRateInput.Value = 250
        F.ToolStripButton3.PerformClick()
        ' The limit is a row index into the grid: that row is at least 38 and the one before is
        ' below, so it is the first crossing.
        Dim lim = CInt(F.Label_dlimtre.Text), rows = F.DataGridView1.Rows
        Assert.InRange(lim, 1, 479)
        Assert.True(CDbl(rows(lim).Cells(1).Value) >= 38 AndAlso CDbl(rows(lim - 1).Cells(1).Value) < 38)
    End Sub

    <Fact>
    Public Sub Calculate_NoDrinkLowersBothWaterLossLimitsToTheSameMinute()
        ' With drinking off, both water loss limits fall on the same minute.
        F.N_Drink.Value = 0
        F.ToolStripButton3.PerformClick()
        Assert.InRange(CInt(F.Label_dlimloss95.Text), 1, 479)
        Assert.Equal(F.Label_dlimloss95.Text, F.Label_dlimloss50.Text)
    End Sub

    <Fact>
    Public Sub Humidity_OutOfRangeVapourPressureLeavesTheFormWorking()
        ' The 80 % setting throws, yet the phase control must still update the duration
        ' afterwards.
        Assert.Throws(Of ArgumentOutOfRangeException)(Sub() F.RelativeHumidityInput.Value = 80)
        F.N_phase.Value = 2
        Assert.Equal(0D, F.N_duration.Value)
    End Sub

    <Fact>
    Public Sub Charts_FollowTheCalculatedMinutesAndAreSavedForTheReport()
        ' Two seconds earlier allows for the coarse time stamps of the file system.
        Dim t0 = Date.Now.AddSeconds(-2)
        F.N_duration.Value = 120
        F.ToolStripButton3.PerformClick()
        For Each z In {F.ZedGraphControl1, F.ZedGraphControl2, F.ZedGraphControl3}
            Assert.Equal(120, z.GraphPane.CurveList(0).Points.Count) : Assert.Equal(120.0, z.GraphPane.XAxis.Scale.Max)
        Next
        For Each n In {"tre.bmp", "swp.bmp", "waterloss.bmp"}
            Assert.True(File.GetLastWriteTime(Path.Combine(Variabili.directoryuser, n)) >= t0)
        Next
        Assert.Equal("120", F.Label_dlimtre.Text) ' no limit reached: the duration
    End Sub

    <Fact>
    Public Sub ResultViews_CycleAndInputPanelToggles()
        Assert.True(F.ZedGraphControl1.Visible)
        F.Button1.PerformClick() : Assert.True(F.ZedGraphControl2.Visible) : Assert.False(F.ZedGraphControl1.Visible)
        ' Button1 cycles five views, so four more clicks return to the first chart.
        For i = 1 To 4 : F.Button1.PerformClick() : Next
        Assert.True(F.ZedGraphControl1.Visible) : Assert.False(F.DataGridView1.Visible)
        F.ToolStripButton4.PerformClick() : Assert.True(F.SplitContainer1.Panel1Collapsed)
        F.ToolStripButton6.PerformClick() : Assert.False(F.SplitContainer1.Panel1Collapsed)
    End Sub

    <Fact>
    Public Sub PhaseSelection_KeepsHumidityAndVapourPressureInStep()
        F.N_phase.Value = 2
        Assert.Equal(0D, F.N_duration.Value)
        F.RelativeHumidityInput.Value = 50
        ' Humidity and vapour pressure convert both ways: 50 % gives 3.689, and 2.5 gives 33.9 %.
        Assert.Equal(3.689, CDbl(F.VapourPressureInput.Value), 3)
        F.VapourPressureInput.Value = 2.5D
        Assert.Equal(33.9D, F.RelativeHumidityInput.Value)
        F.N_phase.Value = 1
        Assert.Equal(480D, F.N_duration.Value)
        ' Phase 1 keeps the vapour pressure set while phase 2 was shown.
        Assert.Equal(2.5, Variabili.phase_parameters(1).press_vap)
    End Sub

    <Fact>
    Public Sub Report_PrintWritesPdfWithHeaderAndLogo()
        Dim pdf = Path.Combine(Tmp, "report.pdf"), logo = Path.Combine(Tmp, "logo_t.png")
        File.Delete(pdf)
        Using b As New Drawing.Bitmap(60, 24) : b.Save(logo) : End Using
        Dim errore = False
        ' Inside the preview, the message box handler is armed before the Apply that is meant to
        ' fail.
        Answer("DocumentPreview", Sub(d)
                                      Dim p = CType(d, DocumentPreview)
                                      p.TextBox1B_1.Text = "Plant A" : p.TextBox1B_2.Text = "Line 2" : p.TextBox1B_3.Text = "Shift 3"
                                      Pick(logo) : p.Button1B_1.PerformClick()
                                      Pick(pdf) : p.Button_Apply.PerformClick()
                                      ' A folder that does not exist: the save fails and says so.
                                      Answer("MessageBoxForm", Sub(m)
                                                                   errore = True : m.Close()
                                                               End Sub)
                                      Pick(Path.Combine(Tmp, "missing", "report.pdf")) : p.Button_Apply.PerformClick()
                                      p.Button_Exit.PerformClick()
                                  End Sub)
        F.ToolStripButton7.PerformClick()
        Assert.StartsWith("%PDF", File.ReadAllText(pdf))
        Assert.True(errore)
        ' The three header fields are saved to inireport.txt and the logo's file name to Logo.txt.
        Assert.Equal({"Plant A", "Line 2", "Shift 3"}, File.ReadAllLines(Path.Combine(Variabili.directoryuser, "inireport.txt")))
        Assert.Equal("logo_t.png", File.ReadAllLines(Path.Combine(Variabili.directoryuser, "Logo.txt"))(0))
    End Sub

    <Fact>
    Public Sub AboutAndExit()
        Dim caption = ""
        Answer("MessageBoxForm", Sub(d)
                                     caption = d.Text : d.Close()
                                 End Sub)
        F.ToolStripButton8.PerformClick()
        Assert.Equal("PHS Calculator", caption)
        F.ToolStripButton5.PerformClick()
        Assert.True(F.IsDisposed)
    End Sub

    ' ISO 7933:2004 Annex F cases 4, 5 and 10 typed in; the program counts minutes from 0, so a limit may be one less.
    <Theory>
    <InlineData(28, 58, 0.3, 0, 150, 0.5, 2, 0, 0, 41.2, 5807.3, 57, 466, 314)>
    <InlineData(35, 35, 1, 0, 150, 0.5, 1, 0, 0, 37.6, 3891.8, 480, 480, 463)>
    <InlineData(40, 40, 0.3, 100, 150, 0.4, 2, 90, 1, 37.6, 5379.1, 480, 480, 339)>
    Public Sub Model_MatchesIsoAnnexF(ta As Decimal, tr As Decimal, va As Decimal, accl As Decimal, met As Decimal, icl As Decimal, post As Decimal,
                                      theta As Decimal, walk As Decimal, tre As Double, sw As Double, dTre As Integer, d50 As Integer, d95 As Integer)
        ' Vapour pressure is 3 in every case; walk fills three walking controls at once.
        F.N_Tair.Value = ta : F.N_Trad.Value = tr : F.AirVelocityInput.Value = va : F.VapourPressureInput.Value = 3
        F.N_accl.Value = accl : F.MetabolicRateInput.Value = met : F.ClothingInsulationInput.Value = icl : F.N_post.Value = post
        F.N_theta_ww.Value = theta : F.N_v_walk.Value = walk : F.N_walking.Value = walk : F.N_walk_direction.Value = walk
        F.ToolStripButton3.PerformClick()
        Assert.Equal(tre, CDbl(F.Label_finaltre.Text))
        Assert.InRange(CDbl(F.Label_waterloss.Text), sw - 10, sw + 10)
        For Each r In {(F.Label_dlimtre, dTre), (F.Label_dlimloss50, d50), (F.Label_dlimloss95, d95)}
            ' Each limit may be the annex minute or one less.
            Assert.InRange(CInt(r.Item1.Text), r.Item2 - 1, r.Item2)
        Next
    End Sub
End Class
