Imports System.Data
Imports System.Globalization
Imports System.Reflection
Imports RenviFen

' The environment analyses of the data viewer. Each opens as the viewer's buttons open it
' (the default instance, after the subject data of FormCaricaDatiSoggetto) on the averages the
' viewer leaves for it: dtStatMax/Min/Avg/Std with one "max_N"... column per measure, and the
' viewer's "text_N" data column (header, Tag = type code of EstraiTypeMeasRes). Expected values are
' the standards' own (ISO 7730, 7243, 11079).
Public Class AnalysisTests
    Implements IDisposable

    Private Shared ReadOnly Programma As Assembly = GetType(Dizionario).Assembly
    Private Shared ReadOnly Variabili As Type = Programma.GetType("RenviFen.Variabili")
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test writes into its own empty folder;
    ''' TestoPdf depends on the folder holding just one Doc_*.pdf.
    ''' </summary>
    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "rf_analysis_" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Every form shown by a test is recorded here so that Dispose can close it.
    ''' </summary>
    Private ReadOnly aperti As New List(Of Form)
    ' Answers the dialogs the code opens: the one named as the test says, message boxes with OK.
    Private ReadOnly dialoghi As New Timer With {.Interval = 100}
    ''' <summary>
    ''' dialogo is the Name of the form the timer should answer, and risposta is the one-shot action
    ''' run on it. The tick handler clears risposta before running it, so a test asserts Null
    ''' afterwards to show the dialog appeared, or NotNull to show it never did.
    ''' </summary>
    Private dialogo As String
    Private risposta As Action(Of Form)

    ''' <summary>
    ''' Variabili's fields are shared and outlive a test, so each new instance sets them again
    ''' before any form opens: for example, a test that sets strActivVal to 1.5 does not affect the
    ''' next one.
    ''' </summary>
    Public Sub New()
        Dizionario.CaricaLabel()
        Dizionario_1.CaricaLabel_1()
        Directory.CreateDirectory(cartella)
        Imposta("DirectFiles", cartella)
        Imposta("CartellaDiLavoro", cartella)
        ' The subject as FormCaricaDatiSoggetto confirms it: 0.5 clo, 1.2 met, no external work.
        Imposta("strVest", "Trousers, shirt")
        Imposta("strVestVal", "0.5")
        Imposta("strActiv", "Sedentary activity")
        Imposta("strActivVal", "1.2")
        Imposta("Rend", 0.0)
        ' A Windows Forms timer ticks on the message loop, and that loop also runs while a button
        ' click has a dialog open, so the handler can answer dialogs while the test's call is
        ' still inside the click.
        AddHandler dialoghi.Tick, Sub()
                                      ' ToList takes a snapshot, because closing forms inside the
                                      ' loop changes OpenForms.
                                      For Each d In Application.OpenForms.Cast(Of Form).ToList()
                                          If d.GetType().Name = "MessageBoxForm" Then d.Close()
                                          If d.Name = dialogo AndAlso d.Visible AndAlso risposta IsNot Nothing Then
                                              ' The action is taken and cleared before it runs, so
                                              ' a later tick cannot run it again while it is still
                                              ' running, for example while its PerformClick keeps
                                              ' the dialog's own loop running.
                                              Dim azione = risposta
                                              risposta = Nothing
                                              azione(d)
                                          End If
                                      Next
                                  End Sub
        dialoghi.Start()
    End Sub

    ''' <summary>
    ''' The timer is stopped first so it answers nothing during teardown. The four statistics tables
    ''' are reset to empty so that the next test's forms do not open on these averages.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        dialoghi.Dispose()
        For Each f In aperti
            f.Close()
        Next
        For Each tabella As String In {"dtStatMax", "dtStatMin", "dtStatAvg", "dtStatStd"}
            Imposta(tabella, New DataTable)
        Next
        Directory.Delete(cartella, True)
    End Sub

    ''' <summary>
    ''' GetField returns Nothing for a name Variabili lacks, so a misspelt name fails here with a
    ''' NullReferenceException.
    ''' </summary>
    Private Shared Sub Imposta(ByVal nome As String, ByVal valore As Object)
        Variabili.GetField(nome).SetValue(Nothing, valore)
    End Sub

    ' The default instance, as the program names it (FormX.Show()).
    Private Shared Function Istanza(ByVal nome As String) As Form
        ' The Forms property of My.MyProject is not public, so it is read with NonPublic|Static.
        ' Its property for a form returns the same default instance that the program's
        ' FormX.Show() uses, and creates that instance when there is none.
        Dim forms = Programma.GetType("RenviFen.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Return CType(forms.GetType().GetProperty(nome).GetValue(forms), Form)
    End Function

    Private Function Mostra(ByVal nome As String) As Form
        Dim f = Istanza(nome)
        f.Show()
        aperti.Add(f)
        Return f
    End Function

    ''' <summary>
    ''' Find searches the whole control tree. Indexing element 0 throws when no control has the
    ''' name.
    ''' </summary>
    Private Shared Function C(Of T As Control)(ByVal f As Form, ByVal nome As String) As T
        Return CType(f.Controls.Find(nome, True)(0), T)
    End Function

    ''' <summary>
    ''' The text is parsed in the current culture, so the label's decimal separator must be that
    ''' culture's.
    ''' </summary>
    Private Shared Function Valore(ByVal f As Form, ByVal nome As String) As Double
        Return Double.Parse(C(Of Control)(f, nome).Text, CultureInfo.CurrentCulture)
    End Function

    ''' <summary>
    ''' The viewer's statistics of the measures {type code, header, average}: max and min one above
    ''' and below the average, standard deviation 0.1.
    ''' </summary>
    Private Shared Sub Medie(ParamArray misure()() As Object)
        ' The grid is unbound and emptied so that it holds only the text_N columns added below,
        ' whose headers and Tags the analysis forms read.
        Dim griglia = C(Of DataGridView)(Istanza("Form_VisualizzaDati"), "DataGridViewDati")
        griglia.DataSource = Nothing
        griglia.Columns.Clear()
        Dim tabelle As New Dictionary(Of String, DataTable)
        For Each nome As String In {"max", "min", "avg", "std"}
            tabelle(nome) = New DataTable
        Next
        ' Example: Medie({"303","Ta",22},{"26","Va",0.1}) adds text_1 (header Ta, Tag "303") and
        ' text_2. It then fills one row per table: max 23 and 1.1, min 21 and -0.9, avg 22 and
        ' 0.1, std 0.1 and 0.1.
        For n As Integer = 1 To misure.Length
            Dim m = misure(n - 1)
            griglia.Columns.Add($"text_{n}", CStr(m(1)))
            griglia.Columns($"text_{n}").Tag = CStr(m(0))
            Dim media As Double = Convert.ToDouble(m(2))
            For Each t In tabelle
                t.Value.Columns.Add($"{t.Key}_{n}", GetType(Double))
            Next
            For Each v In {("max", media + 1), ("min", media - 1), ("avg", media), ("std", 0.1)}
                ' The single row is added with the first measure. Later measures fill the next
                ' column of that same row, by position n-1.
                If tabelle(v.Item1).Rows.Count = 0 Then tabelle(v.Item1).Rows.Add()
                tabelle(v.Item1).Rows(0)(n - 1) = v.Item2
            Next
        Next
        ' The tables are published only after every column is filled, and they replace the shared
        ' ones.
        Imposta("dtStatMax", tabelle("max"))
        Imposta("dtStatMin", tabelle("min"))
        Imposta("dtStatAvg", tabelle("avg"))
        Imposta("dtStatStd", tabelle("std"))
    End Sub

    <Fact>
    Public Sub PMV_on_the_averages_gives_the_ISO_7730_table_D1_values()
        ' Ta, Tg and Tr are all 22 °C with air speed 0.1 and RH 60. The constructor supplies 0.5
        ' clo and 1.2 met.
        Medie({"303", "Ta", 22}, {"302", "Tg", 22}, {"308", "Tr", 22}, {"26", "Va", 0.1}, {"24", "RH", 60})
        Dim f = Mostra("FormAmbientiModerati")
        Assert.Equal(-0.75, Valore(f, "Lb_result_PMV"), 1)
        Assert.Equal(17, Valore(f, "Lb_result_PPD"), 0)
        Assert.Equal("Tr", C(Of Label)(f, "Lb_sy_Tr").Text)
        Assert.Equal(60, Valore(f, "Lb_val_RH"))
    End Sub

    <Fact>
    Public Sub PMV_without_the_mean_radiant_temperature_shows_ERR_and_refuses_the_report()
        ' No Tr column is given.
        Medie({"303", "Ta", 22}, {"26", "Va", 0.1}, {"24", "RH", 60})
        Dim f = Mostra("FormAmbientiModerati")
        Assert.Equal("ERR", C(Of Label)(f, "Lb_val_Tr").Text)
        Assert.Equal("ERR", C(Of Label)(f, "Lb_result_PMV").Text)
        ' If the set-up dialog opened, the tick would clear risposta and then throw, so NotNull
        ' shows the report stopped before the dialog.
        dialogo = "DocumentPdf_Setup"
        risposta = Sub(d) Throw New InvalidOperationException("no set-up expected")
        C(Of Button)(f, "Bt_report").PerformClick()
        Assert.NotNull(risposta)
    End Sub

    <Fact>
    Public Sub Local_discomfort_gives_the_ISO_7730_percentages_dissatisfied()
        ' The 3 K in the formula below is Th − Tk (24 − 21), the floor temperature 20 is Tf, and
        ' DT 10 is the 10 K of the asymmetry cases.
        Medie({"256", "Th", 24}, {"257", "Tb", 22}, {"259", "Tk", 21}, {"260", "Tf", 20}, {"262", "DT", 10})
        Dim f = Mostra("FormDiscomfortModerati")
        Assert.Equal(3.9, Valore(f, "Lb_val_PD_deltaTtemp"))      ' 100/(1+exp(5.76-0.856·3))
        Assert.Equal(8.5, Valore(f, "Lb_val_PD_tempPavimento"))   ' 100-94·exp(-1.387+0.118·20-0.0025·20²)
        Assert.Equal(19.5, Valore(f, "Lb_val_PD_soffitto_caldo")) ' warm ceiling at 10 K
        Assert.Equal(4.1, Valore(f, "Lb_val_PD_parete_fredda"))   ' cool wall
        Assert.Equal(0.7, Valore(f, "Lb_val_PD_soffitto_freddo")) ' cool ceiling
        Assert.Equal(0.4, Valore(f, "Lb_val_PD_parete_calda"))    ' warm wall
        Assert.Equal("ERR", C(Of Label)(f, "Lb_val_P").Text)      ' not logged
    End Sub

    <Fact>
    Public Sub WBGT_gives_the_ISO_7243_index_and_reference_values()
        ' This setting overrides the constructor's 1.2 met for this test only.
        Imposta("strActivVal", "1.5")
        Medie({"304", "Tnw", 25}, {"302", "Tg", 40}, {"303", "Ta", 30})
        Dim f = Mostra("FormAmbientiCaldi")
        ' 0.7·25 = 17.5 and 0.3·40 = 12, which sum to 29.5. For outdoors, 17.5 + 8 + 3 = 28.5.
        Assert.Equal(29.5, Valore(f, "Lb_val_wbgti"))             ' 0.7·25+0.3·40
        Assert.Equal(28.5, Valore(f, "Lb_val_wbgto"))             ' 0.7·25+0.2·40+0.1·30
        Assert.Equal(169.0, Valore(f, "Label25"))                 ' 1.94 m² (75 kg, 1.8 m) × 1.5 met
        ' Index 2 gives a CAV of 3, which is why Label30 expects 29.5 + 3 = 32.5.
        C(Of ComboBox)(f, "ComboBox_CAV_Ensemble").SelectedIndex = 2   ' double-layer woven clothing
        Assert.Equal(3, Valore(f, "TextBox_CAV_VAL"))
        Dim t = Istanza("Form_AmbientiCaldi_Tabella_WBGT_Limiti")
        t.Show()
        aperti.Add(t)
        Assert.Equal(32.5, Valore(t, "Label30"))                  ' WBGT(i) + CAV
        ' log10(169) ≈ 2.228, so 56.7 − 25.62 ≈ 31.1 and 59.9 − 31.41 ≈ 28.5.
        Assert.Equal(31.1, Valore(t, "Label33"))                  ' 56.7-11.5·log10(169)
        Assert.Equal(28.5, Valore(t, "Label34"))                  ' 59.9-14.1·log10(169)
        Assert.NotEqual(C(Of Label)(t, "Label28").Text, C(Of Label)(t, "LabelRisultatoWBGT_Acc").Text)
    End Sub

    <Fact>
    Public Sub PHS_through_the_posture_and_walking_dialogs_gives_the_ISO_7933_annex_case_1()
        ' 150 W/m² divided by 58.15 W/m² per met gives about 2.58 met, written with a dot.
        Imposta("strActivVal", Convert.ToString(150 / 58.15, CultureInfo.InvariantCulture))
        ' 33.89 % at 40 °C is a vapour pressure of 2.5 kPa
        Medie({"303", "Ta", 40}, {"308", "Tr", 40}, {"26", "Va", 0.3}, {"24", "RH", 33.89})
        Dim f = Mostra("FormAmbientiSeveriCaldi")
        Dim grid = C(Of DataGridView)(f, "DataGridView_1")
        ' posture standing (row 8), walking speed not given (row 11): the second choice of each
        For Each riga In {8, 11}
            dialogo = If(riga = 8, "FormImpostaDatiSeveriCaldi_3", "FormImpostaDatiSeveriCaldi_4")
            risposta = Sub(d)
                           C(Of ComboBox)(d, "ComboBox1").SelectedIndex = 1
                           C(Of Button)(d, "Button1").PerformClick()
                       End Sub
            ' OnCellDoubleClick is protected, so it is invoked by reflection to raise the event as
            ' a user's double-click would. The Null check right after the call shows the timer
            ' answered the dialog while the event was being handled.
            grid.GetType().GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(1, riga)})
            Assert.Null(risposta)
        Next
        ' The form must be usable again once both dialogs are closed.
        Assert.True(f.Enabled)
        ' rectal temperature, water loss, exposure limit for the rectal temperature
        Assert.Equal({"37.5", "6168", "480"}, {"Label10", "Label9", "Label8"}.Select(Function(n) C(Of Label)(f, n).Text))
    End Sub

    <Fact>
    Public Sub Cold_gives_the_ISO_11079_table_F1_IREQ_and_the_wind_chill()
        ' 1.0 clo and 175 W/m² are the table F.1 case.
        Imposta("strVestVal", "1.0")
        Imposta("strActivVal", Convert.ToString(175 / 58.15, CultureInfo.InvariantCulture))
        Medie({"303", "Ta", -30}, {"308", "Tr", -30}, {"26", "Va", 5}, {"24", "RH", 85})
        Dim f = Mostra("FormIREQ")
        Assert.Equal("2.6", C(Of Label)(f, "LbNeutralVal_IREQ").Text)   ' table F.1: -30 °C, 5 m/s, 175 W/m²
        Assert.Equal(C(Of Label)(f, "LbNeutralVal_IREQ").Text, C(Of Label)(f, "Label43").Text)
        ' 18 is 5 m/s in km/h (5 × 3.6). With 18^0.16 ≈ 1.588, the sum is 13.12 − 18.65 − 18.06 −
        ' 18.89 ≈ −42.47.
        Assert.Equal(-42.47, Valore(f, "Lb_val_WCI"))             ' 13.12+0.6215·ta-11.37·18^0.16+0.3965·ta·18^0.16
    End Sub

    <Fact>
    Public Sub PMV_report_holds_the_set_up_title_and_the_computed_PMV()
        ' At 27 °C the PMV is 0.77, checked to two decimals. The label text is kept for the report
        ' check.
        Medie({"303", "Ta", 27}, {"308", "Tr", 27}, {"26", "Va", 0.1}, {"24", "RH", 60})
        Dim f = Mostra("FormAmbientiModerati")
        Dim pmv As String = C(Of Label)(f, "Lb_result_PMV").Text
        Assert.Equal(0.77, Double.Parse(pmv, CultureInfo.CurrentCulture), 2)

        ' The chart images folder a report with charts leaves in the files folder; the PMV chart is
        ' saved next to it.
        Directory.CreateDirectory(Path.Combine(cartella, "resources", "img"))
        ' The set-up dialog is answered with a cover, a title and no charts, then applied.
        dialogo = "DocumentPdf_Setup"
        risposta = Sub(d)
                       C(Of CheckBox)(d, "CheckBox_stampa_copertina").Checked = True
                       C(Of CheckBox)(d, "CheckBox_titolo").Checked = True
                       C(Of TextBox)(d, "TextBox_titolo").Text = "Office 3 survey"
                       C(Of CheckBox)(d, "CheckBox_stampa_grafici").Checked = False
                       C(Of Button)(d, "Bt_apply").PerformClick()
                   End Sub
        C(Of Button)(f, "Bt_report").PerformClick()

        Dim testo = TestoPdf(cartella)
        ' Text in a PDF page's content stream is written as literals in parentheses, so "(text)"
        ' matches a whole string as it was written.
        Assert.Contains("(Office 3 survey)", testo)
        Assert.Contains("(" & pmv & ")", testo)
        ' The program keeps the chosen title in conf.txt in the working folder.
        Assert.Contains("Office 3 survey", File.ReadAllText(Path.Combine(cartella, "conf.txt")))
    End Sub

    <Fact>
    Public Sub WBGT_report_is_written_with_its_limits_chart_on_a_new_files_folder()
        Imposta("strActivVal", "1.5")
        Medie({"304", "Tnw", 25}, {"302", "Tg", 40}, {"303", "Ta", 30})
        Dim f = Mostra("FormAmbientiCaldi")
        dialogo = "DocumentPdf_Setup"
        risposta = Sub(d)
                       C(Of CheckBox)(d, "CheckBox_stampa_grafici").Checked = False
                       C(Of Button)(d, "Bt_apply").PerformClick()
                   End Sub
        C(Of Button)(f, "Bt_report").PerformClick()
        ' The test creates no resources folder here, so the report must create it itself to hold
        ' the WBGT chart.
        Assert.True(File.Exists(Path.Combine(cartella, "resources", "file_wbgt.png")))
        Assert.Contains("(" & C(Of Label)(f, "Lb_val_wbgti").Text & ")", TestoPdf(cartella))
    End Sub

    ' The text of the pages of the one report written in the folder.
    Friend Shared Function TestoPdf(ByVal cartella As String) As String
        Dim testo As New Text.StringBuilder
        ' Single() throws unless the folder holds exactly one Doc_*.pdf. Each page's content bytes
        ' are decoded with code page 1252 so that the text literals can be searched.
        Dim lettore As New iTextSharp.text.pdf.PdfReader(Directory.GetFiles(cartella, "Doc_*.pdf").Single())
        For p As Integer = 1 To lettore.NumberOfPages
            testo.Append(Text.Encoding.GetEncoding(1252).GetString(lettore.GetPageContent(p)))
        Next
        lettore.Close()
        Return testo.ToString
    End Function

End Class
