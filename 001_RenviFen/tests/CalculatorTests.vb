Imports System.Globalization
Imports System.Reflection
Imports RenviFen

' The calculators, each opened as the program opens it and fed as a user feeds it:
' a value typed and Enter, a unit picked, a bar moved, a button pressed. Expected values are the
' standards' own (ISO 7730, 7243, 11079, 7933; ASHRAE psychrometrics).
Public Class CalculatorTests
    Implements IDisposable

    Private ReadOnly aperti As New List(Of Form)
    Private Shared ReadOnly Variabili As Type = GetType(Dizionario).Assembly.GetType("RenviFen.Variabili")

    Public Sub New()
        ' What MDIParent1 loads at start: interface texts and the clothing/activity tables.
        Dizionario.CaricaLabel()
        Dizionario_1.CaricaLabel_1()
        Variabili.GetMethod("CaricaTabelle").Invoke(Nothing, Nothing)
    End Sub

    ' The default instance shown, as the Calculators menu does (FormX.Show()).
    Private Function Apri(ByVal nome As String) As Form
        Dim forms = Variabili.Assembly.GetType("RenviFen.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Dim f = CType(forms.GetType().GetProperty(nome).GetValue(forms), Form)
        f.Show()
        aperti.Add(f)
        Return f
    End Function

    ' Shown with a saved calculation, as the main window opens its file; the file is removed after.
    Private Function ApriConFile(ByVal nome As String, ByVal righe As IEnumerable(Of String)) As Form
        Dim file = Path.GetTempFileName()
        IO.File.WriteAllLines(file, righe)
        Variabili.GetField("AperturaAutomaticaFile").SetValue(Nothing, True)
        Variabili.GetField("FileDiLavoro").SetValue(Nothing, file)
        Try
            Return Apri(nome)
        Finally
            IO.File.Delete(file)
        End Try
    End Function

    Private Shared Function C(Of T As Control)(ByVal f As Form, ByVal nome As String) As T
        Return CType(f.Controls.Find(nome, True)(0), T)
    End Function

    ' Raises one of the control's own events (OnKeyDown, OnScroll, OnCellDoubleClick...).
    Private Shared Sub Evento(ByVal c As Control, ByVal metodo As String, ByVal e As EventArgs)
        c.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    Private Shared Sub Scrivi(ByVal f As Form, ByVal nome As String, ByVal valore As Double)
        Dim tb = C(Of TextBox)(f, nome)
        tb.Text = valore.ToString(CultureInfo.CurrentCulture)
        Evento(tb, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ' Runs azione, answering each message box or dialog that opens meanwhile with risposta; True if one opened.
    Private Shared Function Rispondendo(ByVal risposta As DialogResult, ByVal azione As Action) As Boolean
        Dim chiesto As Boolean = False
        Using rispondi As New Timer With {.Interval = 100}
            AddHandler rispondi.Tick, Sub()
                                          For Each d In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                              chiesto = True
                                              d.DialogResult = risposta
                                          Next
                                      End Sub
            rispondi.Start()
            azione()
        End Using
        Return chiesto
    End Function

    Private Shared Function Valore(ByVal f As Form, ByVal nome As String) As Double
        Return Double.Parse(f.Controls.Find(nome, True)(0).Text, CultureInfo.CurrentCulture)
    End Function

    <Fact>
    Public Sub Psychrometer_gives_ASHRAE_values_and_clamps_the_pressure()
        Dim f = Apri("FormCalcolatricePsicrometro")
        Scrivi(f, "TextBox1", 30)      ' dry bulb
        Scrivi(f, "TextBox2", 25)      ' wet bulb, at 1013.25 mbar
        Assert.Equal(0.018, Valore(f, "TextBox13"), 3)      ' humidity ratio, kg/kg (computed; the box is hidden)
        Assert.Equal(67.0, Valore(f, "TextBox4"), 0)        ' relative humidity, %
        Assert.InRange(Valore(f, "TextBox15"), 23.0, 23.4)  ' dew point, °C
        Assert.InRange(Valore(f, "TextBox16"), 28.2, 28.6)  ' vapour pressure, mbar
        Assert.InRange(Valore(f, "TextBox14"), 40.2, 40.6)  ' enthalpy, the program's IP formula: Btu/lb
        Assert.InRange(Valore(f, "TextBox3"), 17.5, 17.9)   ' specific humidity, g/kg: w / (1 + w)
        ' The data report, its print dialog cancelled: the values shown, mixing ratio in g/kg.
        Dim cartella = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "rf_calc_print")).FullName
        Variabili.GetField("DirectFiles").SetValue(Nothing, cartella)
        Rispondendo(DialogResult.Cancel, Sub() C(Of ToolStrip)(f, "ToolStrip1").Items("ToolStripDropDownButton1").PerformClick())
        Dim riga = Function(t As Integer) IO.File.ReadAllLines(Path.Combine(cartella, "Calc_PSICROMETRO.txt")).First(Function(r) r.StartsWith(StringaTesto(t))).Substring(61).Split(" "c)(0)
        Assert.Equal({f.Controls.Find("TextBox3", True)(0).Text, f.Controls.Find("TextBox16", True)(0).Text}, {riga(553), riga(549)})
        Assert.InRange(Double.Parse(riga(552), CultureInfo.CurrentCulture), 17.7, 18.1)
        Scrivi(f, "TextBox9", 1500)
        Assert.Equal(1200, Valore(f, "TextBox9"))
    End Sub

    <Fact>
    Public Sub Moderate_gives_the_ISO_7730_table_D1_PMV_and_PPD()
        Dim f = Apri("FormCalcolatriceModerati")
        Scrivi(f, "TextBox1", 22)      ' air
        Scrivi(f, "TextBox8", 22)      ' mean radiant
        Scrivi(f, "TextBox5", 0.1)     ' air speed
        Scrivi(f, "TextBox4", 60)      ' RH
        Scrivi(f, "TextBox11", 1.2)    ' met
        Scrivi(f, "TextBox10", 0.5)    ' clo
        Assert.Equal(-0.75, Valore(f, "Label40"), 1)
        Assert.Equal(17, Valore(f, "Label41"), 0)
    End Sub

    <Fact>
    Public Sub Moderate_file_keeps_its_F_units_and_a_short_file_is_refused()
        Dim righe As New List(Of String) From {"Calc_PMV", "22", StringaTesto(370), "22", StringaTesto(370), "0.1", StringaTesto(342), "60", "22", StringaTesto(370), "0.5", StringaTesto(361), "1.2", StringaTesto(438)}
        righe.AddRange(Enumerable.Repeat("0", 12))
        Dim f = ApriConFile("FormCalcolatriceModerati", righe)     ' a .pmv file
        Assert.Equal(1, C(Of ComboBox)(f, "ComboBox1").SelectedIndex)
        Assert.Equal(71.6, Valore(f, "TextBox1"))                ' 22 °C in °F
        Assert.Equal(-0.75, Valore(f, "Label40"), 1)             ' table D.1, as typed in °C
        f.Close()
        aperti.Remove(f)
        ' A file cut short: reported as not recognised, and the unit combos still convert.
        Assert.True(Rispondendo(DialogResult.OK, Sub() f = ApriConFile("FormCalcolatriceModerati", righe.Take(5))))
        C(Of ComboBox)(f, "ComboBox1").SelectedIndex = 0
        Assert.Equal(22, Valore(f, "TextBox1"))
    End Sub

    <Fact>
    Public Sub Discomfort_gives_the_ISO_7730_draught_and_vertical_difference()
        Dim f = Apri("FormCalcolatriceDiscomfort")
        Scrivi(f, "TextBox_tab", 20)
        Scrivi(f, "TextBox_va", 0.15)
        Scrivi(f, "TextBox_tu", 40)
        Scrivi(f, "TextBox_tah", 24)
        Scrivi(f, "TextBox_tak", 21)
        Assert.Equal(18.0, Valore(f, "Label14"))   ' DR = (34-20)(0.15-0.05)^0.62 (0.37·0.15·40+3.14)
        Assert.Equal(3.9, Valore(f, "Label31"))    ' PD = 100/(1+exp(5.76-0.856·3))
        C(Of ComboBox)(f, "ComboBox_tpr").SelectedIndex = 1     ' °F: the asymmetry is a difference, 19 K × 1.8
        Assert.Equal(34.2, Valore(f, "TextBox_tpr"), 1)
        ' A file with the head temperature in °F, opened from the main window, keeps that unit.
        f.Close()
        aperti.Remove(f)
        f = ApriConFile("FormCalcolatriceDiscomfort", {"Calc_Discomfort", "20", StringaTesto(340), "0.15", StringaTesto(342), "40", "19", StringaTesto(340), "24", StringaTesto(370), "21", StringaTesto(340), "25", StringaTesto(340)})
        Assert.Equal(1, C(Of ComboBox)(f, "ComboBox_tah").SelectedIndex)
        Assert.Equal(75.2, Valore(f, "TextBox_tah"))
        Assert.Equal(3.9, Valore(f, "Label31"))
        Assert.Equal(40, Valore(f, "TextBox_tu"))                ' the file's turbulence, and the draught from it
        Assert.Equal(18.0, Valore(f, "Label14"))
    End Sub

    <Fact>
    Public Sub Cold_gives_the_ISO_11079_table_F1_IREQ()
        Dim f = Apri("FormCalcolatriceFreddi")
        Scrivi(f, "Tb_Ta_IREQ", -10)
        Scrivi(f, "Tb_Tmr_IREQ", -10)
        Scrivi(f, "Tb_Va_IREQ", 2)
        Scrivi(f, "Cb_Rh_IREQ", 85)
        C(Of ComboBox)(f, "CbUm_Met_IREQ").SelectedIndex = 1   ' W/m²
        Scrivi(f, "Tb_Met_IREQ", 90)
        C(Of Button)(f, "Button3").PerformClick()
        Assert.Equal("3.5", C(Of Label)(f, "LbNeutralVal_IREQ").Text)
        Scrivi(f, "Tb_Ta_IREQ", 45)                            ' above the 30 °C limit
        Assert.Equal(30, Valore(f, "Tb_Ta_IREQ"))
    End Sub

    <Fact>
    Public Sub Cold_wind_chill_is_the_same_in_F_and_km_h_typed_or_scrolled()
        Dim f = Apri("FormCalcolatriceFreddi")
        C(Of TabControl)(f, "TabControl1").SelectedIndex = 2
        C(Of ComboBox)(f, "CbUm_Ta_twc").SelectedIndex = 1     ' °F
        C(Of ComboBox)(f, "CbUm_Va_twc").SelectedIndex = 6     ' ×3.6
        Scrivi(f, "Tb_Ta_twc", 14)                             ' -10 °C
        Scrivi(f, "Tb_Va_twc", 18)                             ' 5 m/s
        C(Of Button)(f, "Button2").PerformClick()
        Assert.Equal(-17.45, Valore(f, "LbVal_twc"))
        ' The bar set to the value already shown: the °F value must still be read as °F.
        Dim bar = C(Of TrackBar)(f, "Tbar_Ta_twc")
        bar.Value = 140
        Evento(bar, "OnScroll", EventArgs.Empty)
        C(Of Button)(f, "Button2").PerformClick()
        Assert.Equal(-17.45, Valore(f, "LbVal_twc"))
    End Sub

    <Fact>
    Public Sub Cold_file_keeps_C_values_shown_in_F_and_the_ninth_speed_unit()
        Dim righe As New List(Of String) From {"Calc_FREDDI", "-10", StringaTesto(370), "-10", StringaTesto(340), "85", "2", StringaTesto(379), "1", StringaTesto(361), "1.5", StringaTesto(438)}
        For i = 1 To 2
            righe.AddRange({"20", StringaTesto(340), "20", StringaTesto(340), "50", "2", StringaTesto(342), "1", StringaTesto(361), "2", StringaTesto(438)})
        Next
        Dim f = ApriConFile("FormCalcolatriceFreddi", righe.Take(27))   ' a .cld file
        Assert.Equal(14, Valore(f, "Tb_Ta_IREQ"))               ' -10 °C in °F
        Assert.Equal(85, Valore(f, "Cb_Rh_IREQ"))               ' the file's humidity, not the default 50
        Assert.Equal(9, C(Of ComboBox)(f, "CbUm_Va_IREQ").SelectedIndex)
        Assert.Equal(7200, Valore(f, "Tb_Va_IREQ"))             ' 2 m/s × 3600
    End Sub

    <Fact>
    Public Sub Hot_gives_the_ISO_7243_WBGT_and_limit()
        Dim f = Apri("FormCalcolatriceCaldi")
        Scrivi(f, "TextBox9", 25)      ' natural wet bulb
        Scrivi(f, "TextBox1", 40)      ' globe
        Scrivi(f, "TextBox2", 30)      ' air
        Assert.Equal(28.5, Valore(f, "Label_WBGT"))              ' outdoor with sun: 0.7·25+0.2·40+0.1·30
        C(Of RadioButton)(f, "RadioButton5").Checked = True
        Assert.Equal(29.5, Valore(f, "Label_WBGT"))              ' indoor: 0.7·25+0.3·40
        Assert.Equal(29.5 + Valore(f, "TextBox_CAV_VAL"), Valore(f, "Label_WBGTeff"))   ' effective: this WBGT, not the last one
        Assert.Equal(30, Valore(f, "Label_WBGTlimite"))          ' 1.8 m², 1.5 met: 169 W, acclimatised
        C(Of RadioButton)(f, "RadioButton2").Checked = True
        Assert.Equal(29, Valore(f, "Label_WBGTlimite"))          ' not acclimatised
        Scrivi(f, "TextBox_CAV_VAL", 2)
        C(Of ComboBox)(f, "ComboBox7").SelectedIndex = 1         ' °F: the correction is a difference, × 1.8 and no 32
        Assert.Equal(Valore(f, "Label_WBGT") + 3.6, Valore(f, "Label_WBGTeff"), 1)
        C(Of ComboBox)(f, "ComboBox7").SelectedIndex = 0
        Assert.Equal(2, Valore(f, "TextBox_CAV_VAL"))
        ' A file saved indoor and not acclimatised, opened from the main window: the buttons show it.
        f.Close()
        aperti.Remove(f)
        f = ApriConFile("FormCalcolatriceCaldi", {"Calc_WBGT", "25", StringaTesto(340), "40", StringaTesto(340), "30", StringaTesto(340), "1.5", StringaTesto(438), "True", "False", "False"})
        Assert.Equal({True, True}, {C(Of RadioButton)(f, "RadioButton2").Checked, C(Of RadioButton)(f, "RadioButton5").Checked})
        Assert.Equal(29.5, Valore(f, "Label_WBGT"))
        Assert.Equal(29, Valore(f, "Label_WBGTlimite"))
    End Sub

    <Fact>
    Public Sub Severe_hot_gives_the_ISO_7933_annex_case_1()
        Dim f = Apri("FormCalcolatriceSeveriCaldi")
        Scrivi(f, "TextBox9", 40)
        Scrivi(f, "TextBox1", 40)
        Scrivi(f, "TextBox2", 2.5)
        Scrivi(f, "TextBox4", 0.3)
        Scrivi(f, "TextBox5", 0.5)
        C(Of ComboBox)(f, "ComboBox3").SelectedIndex = 1       ' W/m²
        Scrivi(f, "TextBox3", 150)
        Dim grid = C(Of DataGridView)(f, "DataGridView1")
        ' posture: standing (row 8); walking speed not given (row 11); through their dialogs
        For Each riga In {8, 11}
            Evento(grid, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, riga))
            Dim d = Application.OpenForms.Cast(Of Form).Last()
            C(Of ComboBox)(d, "ComboBox1").SelectedIndex = 1
            C(Of Button)(d, "Button1").PerformClick()
        Next
        Assert.Equal({"37.5", "6168", "480", "439", "298"}, {"Label10", "Label12", "Label14", "Label16", "Label24"}.Select(Function(n) C(Of Label)(f, n).Text))
        ' The case saved and opened from the main window: its vapour pressure stays.
        f.Close()
        aperti.Remove(f)
        f = ApriConFile("FormCalcolatriceSeveriCaldi", {"Calc_SEVERICALDI", "40", StringaTesto(340), "40", StringaTesto(340), "2.5", "0.3", StringaTesto(342), "0.5", StringaTesto(361), "2.58", StringaTesto(438), "75", "1.8", "480", "0", "0.38", "1", "0", "100", "2", "0", "True", "True", "True"})
        Assert.Equal(2.5, Valore(f, "TextBox2"))
    End Sub

    <Fact>
    Public Sub Severe_hot_prints_after_the_clothing_and_posture_pickers()
        Dim cartella = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "rf_calc_print")).FullName
        Variabili.GetField("DirectFiles").SetValue(Nothing, cartella)
        Dim f = Apri("FormCalcolatriceSeveriCaldi")
        Dim grid = C(Of DataGridView)(f, "DataGridView1")
        For Each riga In {9, 8}         ' reflective clothing, posture
            Evento(grid, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, riga))
            Dim d = Application.OpenForms.Cast(Of Form).Last()
            C(Of ComboBox)(d, "ComboBox1").SelectedIndex = 1
            C(Of Button)(d, "Button1").PerformClick()
        Next
        Rispondendo(DialogResult.Cancel, Sub() C(Of ToolStrip)(f, "ToolStrip1").Items("ToolStripDropDownButton1").PerformClick())   ' the print dialog
        Dim testo = File.ReadAllText(Path.Combine(cartella, "Calc_SEVERICALDI.txt"))
        Assert.Contains(0.19.ToString(CultureInfo.CurrentCulture), testo)
    End Sub

    <Fact>
    Public Sub Biomet_from_the_launcher_gives_the_discomfort_index()
        Using l As New FormCalcolatrice1
            l.Show()
            C(Of Button)(l, "Bt_biomet").PerformClick()
        End Using
        Dim f = Application.OpenForms("FormCalcolatriceDisagio")
        aperti.Add(f)
        Scrivi(f, "TextBox1", 25)
        Scrivi(f, "TextBox2", 50)
        Assert.Equal(22.1, Valore(f, "Label_DI"))                ' 25 - 0.55 (1 - 0.5)(25 - 14.5)
        Assert.Equal("Under 50% of the population feels discomfort", C(Of Label)(f, "Label_Classe").Text)
        Scrivi(f, "TextBox1", 75)
        Assert.Equal(60, Valore(f, "TextBox1"))
    End Sub

    <Fact>
    Public Sub Activity_and_clothing_tables_add_and_remove_entries()
        ' Opened with the subject's clothing list, as a .clt file opened from the main window does.
        Variabili.GetField("fg_AutoLoad_Met_Clo").SetValue(Nothing, True)
        Variabili.GetField("LoadVest").SetValue(Nothing, 0.5.ToString(CultureInfo.CurrentCulture) & " = Shirt" & vbCrLf & 0.3.ToString(CultureInfo.CurrentCulture) & " = Trousers")
        Dim f = Apri("FormActivity_Clothing")
        Variabili.GetField("fg_AutoLoad_Met_Clo").SetValue(Nothing, False)
        Assert.Equal(2, C(Of ListBox)(f, "ListBox1").Items.Count)
        Assert.Equal(0.8, Valore(f, "LabelTextBox1"), 6)
        C(Of Button)(f, "Button3").PerformClick()
        Dim capi = C(Of TreeView)(f, "TreeView1")
        Dim aggiungi = C(Of Button)(f, "Button1")
        capi.SelectedNode = capi.Nodes(0).Nodes(3)      ' Underwear: T-shirt 0.09 clo
        aggiungi.PerformClick()
        capi.SelectedNode = capi.Nodes(2).Nodes(2)      ' Trousers: normal 0.25 clo
        aggiungi.PerformClick()
        Assert.Equal(0.34, Valore(f, "LabelTextBox1"), 6)
        C(Of ListBox)(f, "ListBox1").SelectedIndex = 0
        C(Of Button)(f, "Button2").PerformClick()
        Assert.Equal(0.25, Valore(f, "LabelTextBox1"), 6)
        C(Of Button)(f, "Button3").PerformClick()
        Assert.Equal(0, Valore(f, "LabelTextBox1"))
        C(Of TabControl)(f, "TabControl1").SelectedIndex = 1
        Dim attivita = C(Of TreeView)(f, "TreeView2")   ' ISO 7730 table B.1
        attivita.SelectedNode = attivita.Nodes(2).Nodes(1).Nodes(0)  ' walking 4 km/h
        Assert.Equal(165, Valore(f, "LabelTextBox4"))
        Assert.Equal(2.84, Valore(f, "LabelTextBox5"))
        ' Closing with only the activity chosen, not applied, asks whether to save it: answered No.
        Assert.True(Rispondendo(DialogResult.No, Sub() f.Close()))
        aperti.Remove(f)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In aperti
            f.Close()
        Next
    End Sub

End Class
