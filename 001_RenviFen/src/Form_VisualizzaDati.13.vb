Imports System.IO
Imports System.Text
Imports System.Globalization
Imports MySql.Data.MySqlClient
Imports ZedGraph
Imports iTextSharp.text.pdf

Partial Public Class Form_VisualizzaDati
    Inherits System.Windows.Forms.Form

    ' stampa del report: DocumentPdf_Setup la conferma ponendo 1 (-1 = annullata)
    Public fg_stampa_report As Integer = -1
    ' redatto da (vfc e apr, verificato e approvato, sono in Variabili)
    Public rdt As String = ""
    ' statistica giornaliera della finestra: una tabella per misura, righe = giorni (stesso ordine di listStatistics_Measure)
    Private datatableStatistica() As DataTable = New DataTable() {}
    ' primo e ultimo campione della tabella dati: limiti dello scorrimento
    Private Primo_Dato As DateTime
    Private Ultimo_Dato As DateTime

#Region "Lettura dati dal database"

    ''' <summary>
    ''' Legge dalla tabella dati le misure del chart (righe meas_N che non sono di una raccolta) e riempie dtDati e la
    ''' griglia: colonna 0 data e ora, poi una colonna per misura (Name text_N, testo della curva, Tag = codice del tipo
    ''' di misura); un campione in errore (stat_N diverso da 0) mostra il suo testo. Prepara la statistica dei campioni
    ''' validi (dtStatMax, dtStatMin, dtStatAvg, dtStatStd: colonne max_N...) per la griglia statistica e le analisi
    ''' ambientali. Con fg_FromTo = False legge tutti i campioni e la descrizione del file (infonet), altrimenti solo
    ''' quelli tra From_DateMySQL_double e To_DateMySQL_double. False se non c'è connessione o la tabella è vuota.
    ''' </summary>
    Private Function VisualizzaTuttiDatiFromChart(ByVal fg_FromTo As Boolean) As Boolean
        If fg_VisualizzaDati_MySQL_Connect = False Then Return False

        Try
            Dim dtChart As New DataTable()
            Dim da As New MySqlDataAdapter(String.Format("SELECT col_curvename, col_curvetext, col_typemeas FROM db_renvifen.chart_{0};", NomeFileMySQL), MySQL_VisualizzaDati_Connection)
            da.Fill(dtChart)

            Dim misure As New List(Of DataRow)
            Dim colonne As New StringBuilder("date_time,date_double")
            For Each r As DataRow In dtChart.Rows
                If r("col_curvename").ToString.Contains(";") = False Then
                    colonne.AppendFormat(",meas_{0},stat_{0},text_{0},res_{0}", r("col_curvename").ToString.Replace("meas_", ""))
                    misure.Add(r)
                End If
            Next
            If misure.Count = 0 Then Return False

            Dim query As String = String.Format("SELECT {0} FROM db_renvifen.{1}", colonne, NomeFileMySQL)
            If fg_FromTo Then query &= " WHERE date_double >= @da AND date_double <= @a"
            da = New MySqlDataAdapter(query & " ORDER BY date_double;", MySQL_VisualizzaDati_Connection)
            ' mezzo secondo di margine: date_double è salvato come testo arrotondato
            da.SelectCommand.Parameters.AddWithValue("@da", From_DateMySQL_double - 0.5 / 86400)
            da.SelectCommand.Parameters.AddWithValue("@a", To_DateMySQL_double + 0.5 / 86400)
            Dim dt As New DataTable()
            da.Fill(dt)
            If dt.Rows.Count = 0 And fg_FromTo = False Then Return False
            dtDati = dt

            Dim griglia As New DataTable()
            griglia.Columns.Add("date_time", GetType(String))
            For Each r As DataRow In misure
                griglia.Columns.Add(r("col_curvename").ToString.Replace("meas_", "text_"), GetType(String))
            Next
            For Each riga As DataRow In dtDati.Rows
                Dim campi(misure.Count) As Object
                campi(0) = Convert.ToDateTime(riga("date_time")).ToString("yyyy/MM/dd HH:mm:ss")
                For m As Integer = 0 To misure.Count - 1
                    Dim n As String = misure(m)("col_curvename").ToString.Replace("meas_", "")
                    If Convert.ToInt32(riga("stat_" & n)) = 0 Then
                        campi(m + 1) = Convert.ToDouble(riga("meas_" & n)).ToString("F" & riga("res_" & n).ToString)
                    Else
                        campi(m + 1) = riga("text_" & n).ToString
                    End If
                Next
                griglia.Rows.Add(campi)
            Next
            DataGridViewDati.DataSource = griglia
            DataGridViewDati.Columns(0).HeaderText = StringaTesto(42)
            DataGridViewDati.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            For m As Integer = 0 To misure.Count - 1
                With DataGridViewDati.Columns(m + 1)
                    .HeaderText = misure(m)("col_curvetext").ToString
                    .Tag = misure(m)("col_typemeas").ToString
                End With
            Next
            For Each c As DataGridViewColumn In DataGridViewDati.Columns
                c.SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            dtStatMax = New DataTable : dtStatMin = New DataTable : dtStatAvg = New DataTable : dtStatStd = New DataTable
            For Each t As DataTable In {dtStatMax, dtStatMin, dtStatAvg, dtStatStd}
                t.Rows.Add()
            Next
            For Each r As DataRow In misure
                Dim n As String = r("col_curvename").ToString.Replace("meas_", "")
                Dim stat() As Double = Statistica(Valori(n, dtDati.Rows.Cast(Of DataRow)))
                If stat Is Nothing Then Continue For
                For k As Integer = 0 To 3
                    Dim t As DataTable = {dtStatMax, dtStatMin, dtStatAvg, dtStatStd}(k)
                    t.Columns.Add(String.Format("{0}_{1}", {"max", "min", "avg", "std"}(k), n), GetType(Double))
                    t.Rows(0)(t.Columns.Count - 1) = stat(k)
                Next
            Next

            If fg_FromTo = False Then
                Primo_Dato = Convert.ToDateTime(dtDati.Rows(0)("date_time"))
                Ultimo_Dato = Convert.ToDateTime(dtDati.Rows(dtDati.Rows.Count - 1)("date_time"))

                ' descrizione dello strumento e delle sonde del file
                DescriptionFile_Init()
                Dim dtInfo As New DataTable()
                da = New MySqlDataAdapter("SELECT * FROM db_renvifen.infonet WHERE tablename=@tableName;", MySQL_VisualizzaDati_Connection)
                da.SelectCommand.Parameters.AddWithValue("@tableName", NomeFileMySQL.ToLower(CultureInfo.InvariantCulture))
                da.Fill(dtInfo)
                If dtInfo.Rows.Count > 0 Then
                    With dtInfo.Rows(0)
                        DescriptionFile.instrtype = .Item("InstrType").ToString
                        DescriptionFile.instrmodel = .Item("InstrModel").ToString
                        DescriptionFile.instrsubmodel = .Item("InstrSubModel").ToString
                        DescriptionFile.instrfirmver = .Item("InstrFirmVer").ToString
                        DescriptionFile.instrfirmdate = .Item("InstrFirmDate").ToString
                        DescriptionFile.instrsn = .Item("InstrSN").ToString
                        DescriptionFile.usercode = .Item("UserCode").ToString
                        DescriptionFile.loginterval = .Item("LogInterval").ToString
                        DescriptionFile.met = .Item("Met").ToString
                        DescriptionFile.clo = .Item("Clo").ToString
                        For n As Integer = 0 To 7
                            DescriptionCh(n).ch_probe = .Item(String.Format("ProbeType_{0}", n + 1)).ToString
                            DescriptionCh(n).ch_cal = .Item(String.Format("ProbeCal_{0}", n + 1)).ToString
                            DescriptionCh(n).ch_sn = .Item(String.Format("ProbeSN_{0}", n + 1)).ToString
                        Next
                    End With
                End If
            End If

        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Mostra la griglia già riempita e i grafici: multigrafico o grafico singolo secondo CB_MultiGraphs.
    ''' </summary>
    Private Sub View_Tables_Graphs()
        Panel_MultiGraphs.Visible = CB_MultiGraphs.Checked
        Panel_SingleGraph.Visible = Not CB_MultiGraphs.Checked
        ReLocationGraphs()
        Load_Graphs()
    End Sub

    ' punti della misura N (colonna text_N o meas_N) della finestra; un campione in errore lascia un buco nella curva
    Private Function ListaPunti(ByVal colonna As String) As PointPairList
        Dim n As String = colonna.Replace("text_", "").Replace("meas_", "")
        Dim lista As New PointPairList()
        For Each riga As DataRow In dtDati.Rows
            If Convert.ToInt32(riga("stat_" & n)) = 0 Then
                lista.Add(Convert.ToDouble(riga("date_double")), Convert.ToDouble(riga("meas_" & n)))
            Else
                lista.Add(Convert.ToDouble(riga("date_double")), PointPair.Missing)
            End If
        Next
        Return lista
    End Function

    ' scala dell'asse Y dal primo asse della curva i
    Private Sub ScalaAsse(ByVal asse As Axis, ByVal i As Integer)
        asse.Scale.MinAuto = fg_FirstAxis_AutoScale(i)
        asse.Scale.MaxAuto = fg_FirstAxis_AutoScale(i)
        If fg_FirstAxis_AutoScale(i) = False Then
            asse.Scale.Min = valMin_FirstAxis(i)
            asse.Scale.Max = valMax_FirstAxis(i)
        End If
    End Sub

    ''' <summary>
    ''' Disegna le curve della finestra. Multigrafico: un grafico per misura (Tag = codice del tipo) con le soglie di allarme
    ''' A e B. Grafico singolo: tutte le curve da mostrare, anche quelle delle raccolte, ognuna con il suo asse Y,
    ''' senza etichette se CB_Yaxis è selezionato. L'asse X va da From_DateMySQL_double a To_DateMySQL_double.
    ''' </summary>
    Public Sub Load_Graphs()
        If NumeroMisure = 0 Or zed Is Nothing Or dtDati Is Nothing Then Return

        For i As Integer = 0 To zed.Length - 1
            Dim colonna As DataGridViewColumn = DataGridViewDati.Columns(i + 1)
            myPane(i) = zed(i).GraphPane
            myPane(i).CurveList.Clear()
            zed(i).Tag = colonna.Tag

            Dim simbolo As SymbolType = If(fg_ShowMarker(i), SymbolType.Circle, SymbolType.None)
            myCurve(i) = myPane(i).AddCurve(colonna.HeaderText, ListaPunti(colonna.Name), colorCurve(i), simbolo)
            myCurve(i).Line.Width = curveWidth(i)
            myPane(i).YAxis.Title.Text = colonna.HeaderText
            ScalaAsse(myPane(i).YAxis, i)

            myCurve_alarm_a(i) = Nothing
            myCurve_alarm_b(i) = Nothing
            If fg_alarm_a_show(i) Then
                myCurve_alarm_a(i) = myPane(i).AddCurve("A", New Double() {From_DateMySQL_double, To_DateMySQL_double}, New Double() {val_alarm_a(i), val_alarm_a(i)}, Color.OrangeRed, SymbolType.None)
                myCurve_alarm_a(i).Line.Style = System.Drawing.Drawing2D.DashStyle.Dash
            End If
            If fg_alarm_b_show(i) Then
                myCurve_alarm_b(i) = myPane(i).AddCurve("B", New Double() {From_DateMySQL_double, To_DateMySQL_double}, New Double() {val_alarm_b(i), val_alarm_b(i)}, Color.DodgerBlue, SymbolType.None)
                myCurve_alarm_b(i).Line.Style = System.Drawing.Drawing2D.DashStyle.Dash
            End If

            myPane(i).XAxis.Scale.Min = From_DateMySQL_double
            myPane(i).XAxis.Scale.Max = To_DateMySQL_double
            zed(i).AxisChange()
            zed(i).Invalidate()
        Next

        mySinglePane = zedSingle.GraphPane
        mySinglePane.CurveList.Clear()
        While mySinglePane.YAxisList.Count > 1
            mySinglePane.YAxisList.RemoveAt(1)
        End While
        Dim nAsse As Integer = 0
        For i As Integer = 0 To fg_ShowCurve.Length - 1
            If fg_ShowCurve(i) = False Then Continue For
            Dim colonna As String
            Dim testo As String
            If i < zed.Length Then
                colonna = DataGridViewDati.Columns(i + 1).Name
                testo = DataGridViewDati.Columns(i + 1).HeaderText
            Else
                ' curva di una raccolta: "meas_N;raccolta"
                colonna = curveName(i).Split(";"c)(0).Trim
                testo = String.Format("{0} [{1}]", curveText(i), curveCollection(i))
            End If
            Dim asse As YAxis = mySinglePane.YAxis
            If nAsse > 0 Then
                asse = New YAxis(testo)
                asse.MajorGrid.IsVisible = False
                asse.Title.IsVisible = False
                mySinglePane.YAxisList.Add(asse)
            End If
            asse.Title.Text = testo
            asse.Color = colorCurve(i)
            asse.Scale.FontSpec.FontColor = colorCurve(i)
            asse.Scale.IsVisible = Not CB_Yaxis.Checked
            ScalaAsse(asse, i)

            Dim curva As LineItem = mySinglePane.AddCurve(testo, ListaPunti(colonna), colorCurve(i), If(fg_ShowMarker(i), SymbolType.Circle, SymbolType.None))
            curva.Line.Width = curveWidth(i)
            curva.YAxisIndex = nAsse
            nAsse += 1
        Next
        mySinglePane.XAxis.Scale.Min = From_DateMySQL_double
        mySinglePane.XAxis.Scale.Max = To_DateMySQL_double
        zedSingle.AxisChange()
        zedSingle.Invalidate()
    End Sub

#End Region

#Region "Finestra temporale"

    ' porta i selettori di data e ora sulla finestra da...a
    Private Sub ImpostaDate(ByVal inizio As DateTime, ByVal fine As DateTime)
        DatePicker_DateFrom.Value = inizio
        DatePicker_HourFrom.Value = inizio
        DatePicker_DateTo.Value = fine
        DatePicker_HourTo.Value = fine
    End Sub

    ' rilegge i dati della finestra (o tutti) e aggiorna griglia, grafici, numero di record e statistica se aperta
    Private Sub AggiornaVista(ByVal fg_FromTo As Boolean)
        Me.Cursor = Cursors.WaitCursor
        VisualizzaTuttiDatiFromChart(fg_FromTo)
        View_Tables_Graphs()
        NumeroRecord()
        If SplitContainer3.Panel2Collapsed = False Then CalcolaStatistica()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Finestra larga quanto la scala. verso = 0 la fa partire dalla data "da"; -1 e +1 la spostano a sinistra o a
    ''' destra dello scorrimento (l'indice 0 dello scorrimento sposta di una scala). La finestra resta dentro i dati:
    ''' oltre l'ultimo campione finisce sull'ultimo, prima del primo comincia dal primo.
    ''' </summary>
    Private Sub SpostaFinestra(ByVal verso As Integer)
        If fg_ViewData = False Then Exit Sub
        SetDateFromTo()
        Dim scala As TimeSpan = CalcTimeScale()
        Dim inizio As DateTime = DateTime.FromOADate(From_DateMySQL_double).AddTicks(verso * CalcTimeScroll().Ticks)
        If inizio.Add(scala) > Ultimo_Dato Then inizio = Ultimo_Dato.Subtract(scala)
        If inizio < Primo_Dato Then inizio = Primo_Dato
        Dim fine As DateTime = inizio.Add(scala)
        If fine > Ultimo_Dato Then fine = Ultimo_Dato
        ImpostaDate(inizio, fine)
        SetDateFromTo()
        AggiornaVista(True)
    End Sub

    Private Sub Bt_FromTo_Click(sender As Object, e As EventArgs) Handles Bt_FromTo.Click
        If fg_ViewData = False Then Exit Sub
        SetDateFromTo()
        AggiornaVista(True)
    End Sub

    Private Sub Bt_Scroll_Click(sender As Object, e As EventArgs) Handles Bt_Scroll.Click
        SpostaFinestra(0)
    End Sub

    Private Sub Bt_Scroll_Left_Click(sender As Object, e As EventArgs) Handles Bt_Scroll_Left.Click
        SpostaFinestra(-1)
    End Sub

    Private Sub Bt_Scroll_Right_Click(sender As Object, e As EventArgs) Handles Bt_Scroll_Right.Click
        SpostaFinestra(1)
    End Sub

    Private Sub Bt_all_Click(sender As Object, e As EventArgs) Handles Bt_all.Click
        If fg_ViewData = False Then Exit Sub
        ImpostaDate(Primo_Dato, Ultimo_Dato)
        SetDateFromTo()
        AggiornaVista(False)
    End Sub

    ' scala e scorrimento scelti restano in scale_scroll.txt per la prossima apertura
    Private Sub SalvaScaleScroll()
        File.WriteAllText(String.Format("{0}{1}scale_scroll.txt", DirectFiles, Path.DirectorySeparatorChar),
                          String.Format("{0};{1}", ComboBox_Scale.SelectedIndex, ComboBox_Scroll.SelectedIndex), Encoding.UTF8)
    End Sub

    Private Sub ComboBox_Scale_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Scale.SelectedIndexChanged
        If fg_load = False Then Exit Sub
        SalvaScaleScroll()
        SpostaFinestra(0)
    End Sub

    Private Sub ComboBox_Scroll_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Scroll.SelectedIndexChanged
        If fg_load = False Then Exit Sub
        SalvaScaleScroll()
    End Sub

#End Region

#Region "Grafici, statistica, esportazione"

    Private Sub CB_MultiGraphs_CheckedChanged(sender As Object, e As EventArgs) Handles CB_MultiGraphs.CheckedChanged
        Panel_MultiGraphs.Visible = CB_MultiGraphs.Checked
        Panel_SingleGraph.Visible = Not CB_MultiGraphs.Checked
        If fg_load Then Load_Graphs()
    End Sub

    Private Sub CB_Yaxis_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Yaxis.CheckedChanged
        If fg_load Then Load_Graphs()
    End Sub

    ' grafici a tutto schermo: nasconde e rimostra la parte alta (date, misure, tabelle)
    Private Sub TSB_graph_ButtonClick(sender As Object, e As EventArgs) Handles TSB_graph.ButtonClick
        If fg_ViewData = False Then Exit Sub
        fg_graphs_collapsed = -fg_graphs_collapsed
        SplitContainer1.Panel1Collapsed = (fg_graphs_collapsed = 1)
        ReLocationGraphs()
    End Sub

    ' apre e chiude la statistica della finestra
    Private Sub TSB_stat_Click(sender As Object, e As EventArgs) Handles TSB_stat.Click
        If fg_ViewData = False Then Exit Sub
        If SplitContainer3.Panel2Collapsed Then
            CalcolaStatistica()
            SplitContainer3.Panel2Collapsed = False
        Else
            SplitContainer3.Panel2Collapsed = True
        End If
    End Sub

    ' valori dei campioni validi (stat_N = 0) della misura N nelle righe date
    Private Function Valori(ByVal n As String, ByVal righe As IEnumerable(Of DataRow)) As List(Of Double)
        Return righe.Where(Function(riga) Convert.ToInt32(riga("stat_" & n)) = 0).Select(Function(riga) Convert.ToDouble(riga("meas_" & n))).ToList()
    End Function

    ' massimo, minimo, media e deviazione standard della popolazione; Nothing senza valori
    Private Function Statistica(ByVal valori As List(Of Double)) As Double()
        If valori.Count = 0 Then Return Nothing
        Dim media As Double = valori.Average()
        Return New Double() {valori.Max(), valori.Min(), media, Math.Sqrt(valori.Sum(Function(v) (v - media) ^ 2) / valori.Count)}
    End Function

    ' la statistica come testo: massimo e minimo con i decimali della misura, media con 2, deviazione con 4; "ERR." senza valori
    Private Function TestoStatistica(ByVal stat() As Double, ByVal decimali As String) As Object()
        If stat Is Nothing Then Return New Object() {"ERR.", "ERR.", "ERR.", "ERR."}
        Return New Object() {stat(0).ToString("F" & decimali), stat(1).ToString("F" & decimali), stat(2).ToString("F2"), stat(3).ToString("F4")}
    End Function

    ''' <summary>
    ''' Statistica dei campioni validi della finestra nella griglia: una colonna per misura (stessi Name, testo e Tag
    ''' della griglia dati), righe massimo, minimo, media, deviazione standard. Per il report prepara anche la
    ''' statistica di ogni giorno (datatableStatistica) e la descrizione di ogni misura (listStatistics_Measure:
    ''' n;colonna;decimali;testo;grandezza).
    ''' </summary>
    Private Sub CalcolaStatistica()
        Dim tabella As New DataTable()
        tabella.Columns.Add("statistica", GetType(String))
        For r As Integer = 0 To 3
            tabella.Rows.Add(StringaTesto(103 + r))
        Next
        listStatistics_Measure.Clear()
        Dim giornaliere As New List(Of DataTable)

        For c As Integer = 1 To DataGridViewDati.Columns.Count - 1
            Dim colonna As DataGridViewColumn = DataGridViewDati.Columns(c)
            Dim n As String = colonna.Name.Replace("text_", "")
            Dim decimali As String = "1"
            If dtDati.Rows.Count > 0 Then decimali = dtDati.Rows(0)("res_" & n).ToString

            tabella.Columns.Add(colonna.Name, GetType(String))
            Dim stat() As Object = TestoStatistica(Statistica(Valori(n, dtDati.Rows.Cast(Of DataRow))), decimali)
            For r As Integer = 0 To 3
                tabella.Rows(r)(c) = stat(r)
            Next

            Dim tabellaGiorni As New DataTable()
            tabellaGiorni.Columns.Add("giorno").Caption = StringaTesto(42)
            For r As Integer = 0 To 3
                tabellaGiorni.Columns.Add(String.Format("s{0}", r)).Caption = StringaTesto(103 + r)
            Next
            For Each g In dtDati.Rows.Cast(Of DataRow).GroupBy(Function(riga) Convert.ToDateTime(riga("date_time")).Date)
                Dim riga As New List(Of Object) From {g.Key.ToString("yyyy/MM/dd")}
                riga.AddRange(TestoStatistica(Statistica(Valori(n, g)), decimali))
                tabellaGiorni.Rows.Add(riga.ToArray())
            Next
            giornaliere.Add(tabellaGiorni)
            listStatistics_Measure.Add(String.Format("{0};{1};{2};{3};{4}", c, colonna.Name, decimali, colonna.HeaderText, colonna.HeaderText.Split(" "c)(0)))
        Next
        datatableStatistica = giornaliere.ToArray()

        DataGridViewStatistica.DataSource = tabella
        DataGridViewStatistica.Columns(0).HeaderText = StringaTesto(102)
        DataGridViewStatistica.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        For c As Integer = 1 To DataGridViewStatistica.Columns.Count - 1
            DataGridViewStatistica.Columns(c).HeaderText = DataGridViewDati.Columns(c).HeaderText
            DataGridViewStatistica.Columns(c).Tag = DataGridViewDati.Columns(c).Tag
        Next
        For Each c As DataGridViewColumn In DataGridViewStatistica.Columns
            c.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

    ''' <summary>
    ''' Testo esportato della griglia dati (colonne visibili, intestazione compresa) con i separatori di SetupText.txt:
    ''' nella data e ora quelli di data e ora, nei valori quello decimale, tra i campi quello di campo.
    ''' </summary>
    Private Function TestoFileText() As String
        Dim sb As New StringBuilder()
        Dim visibili As List(Of DataGridViewColumn) = DataGridViewDati.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.Index).ToList()

        sb.Append(String.Join(Separatore_Campo_file_text, visibili.Select(Function(c) c.HeaderText)))
        sb.Append(Environment.NewLine)
        For Each riga As DataGridViewRow In DataGridViewDati.Rows
            Dim campi As New List(Of String)
            For Each c As DataGridViewColumn In visibili
                Dim valore As String = Convert.ToString(riga.Cells(c.Index).Value)
                If c.Index = 0 Then
                    valore = valore.Replace(SeparatoreData, Separatore_Data_file_text).Replace(SeparatoreOre, Separatore_Ora_file_text)
                ElseIf IsNumeric(valore) Then
                    valore = valore.Replace(SeparatoreDecimale, Separatore_Decimale_file_text)
                End If
                campi.Add(valore)
            Next
            sb.Append(String.Join(Separatore_Campo_file_text, campi))
            sb.Append(Environment.NewLine)
        Next
        Return sb.ToString()
    End Function

    ' esporta la griglia in Output.csv (cartella dei file del programma) e lo apre con il programma associato
    Private Sub TSB_excel_ButtonClick(sender As Object, e As EventArgs) Handles TSB_excel.ButtonClick
        If fg_ViewData = False Then Exit Sub
        Try
            Dim filepath As String = String.Format("{0}{1}Output.csv", DirectFiles, Path.DirectorySeparatorChar)
            File.WriteAllText(filepath, TestoFileText())
            Process.Start(filepath)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub TSB_excel_setup_Click(sender As Object, e As EventArgs) Handles TSB_excel_setup.Click
        FormSetupEsportaFileText.ShowDialog()
    End Sub

    Private Sub Form_VisualizzaDati_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        fg_load = False
        For Each f As ChartSettingsDialog In Application.OpenForms.OfType(Of ChartSettingsDialog)().ToList()
            f.Close()
        Next
        MySQL_VisualizzaDati_Connection.Close()
        fg_VisualizzaDati_MySQL_Connect = False
    End Sub

#End Region

#Region "Report"

    ' il report della tabella dati, senza indici ambientali (TipoDiReport fuori da TipoReport)
    Private Sub StampaReportGenerico()
        TipoDiReport = -1
        CalcolaStatistica()
        StampaReport()
    End Sub

    ''' <summary>
    ''' True se la misura del grafico o della colonna (Tag = codice del tipo di misura, la grandezza in StringaMisura)
    ''' serve al report del tipo dato; le colonne senza codice (data, etichette), le grandezze senza nome e il report
    ''' della tabella dati mostrano tutto.
    ''' </summary>
    Private Function VerificoTipoMisura(ByVal tipo As Integer, ByVal tag As Object) As Boolean
        Dim codice As Integer
        If Integer.TryParse(Convert.ToString(tag), codice) = False OrElse codice < 0 OrElse codice >= StringaMisura.Length Then Return True
        Dim grandezza As String = (StringaMisura(codice) & "").ToUpperInvariant()
        If grandezza = "" Then Return True
        Select Case tipo
            Case TipoReport.PMV
                Return {"TA", "RH", "VA", "TG", "TR", "PMV", "PPD"}.Contains(grandezza)
            Case TipoReport.Discomfort
                Return {"TA", "RH", "VA", "TG", "TR"}.Contains(grandezza)
            Case TipoReport.WBGT
                Return {"TA", "RH", "TW", "TNW", "TG", "WBGT(I)", "WBGT(O)"}.Contains(grandezza)
            Case TipoReport.PHS
                Return {"TA", "RH", "VA", "TG", "TR", "TW", "TNW", "PR"}.Contains(grandezza)
            Case TipoReport.IREQ
                Return {"TA", "RH", "VA", "TG", "TR", "WCI", "PR"}.Contains(grandezza)
        End Select
        Return True
    End Function

    ' cella di tabella del report con il bordo dato (Rectangle.TOP_BORDER...) e il testo in Helvetica della dimensione data
    Private Sub AddCell(ByVal table As PdfPTable, ByVal testo As String, ByVal bordo As Integer, ByVal dimensione As Single)
        Dim cella As New PdfPCell(New iTextSharp.text.Phrase(testo, New iTextSharp.text.Font(iTextSharp.text.Font.HELVETICA, dimensione)))
        cella.Border = bordo
        table.AddCell(cella)
    End Sub

    Private Function IsValidImage(ByVal filePath As String) As Boolean
        Try
            Using img As System.Drawing.Image = System.Drawing.Image.FromFile(filePath)
                Return img.Width > 0
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    ' svuota la cartella delle immagini dei grafici (solo i file)
    Private Sub DeleteFilesFromFolder(ByVal folder As String)
        For Each f As String In Directory.GetFiles(folder)
            File.Delete(f)
        Next
    End Sub

    ''' <summary>
    ''' Intestazione (le tre righe e il logo del setup del report) e piè di pagina (testo, utente, data e numero di
    ''' pagina) di ogni pagina dei report PDF.
    ''' </summary>
    Public Class ITextEvents
        Inherits PdfPageEventHelper

        Public Overrides Sub OnEndPage(ByVal writer As PdfWriter, ByVal document As iTextSharp.text.Document)
            Dim cb As PdfContentByte = writer.DirectContent
            Dim carattere As New iTextSharp.text.Font(iTextSharp.text.Font.HELVETICA, 9)
            Dim sinistra As Single = document.LeftMargin
            Dim destra As Single = document.PageSize.Width - document.RightMargin
            Dim alto As Single = document.PageSize.Height - 40

            Dim righe() As String = {TextBox_header_1, TextBox_header_2, TextBox_header_3}
            For r As Integer = 0 To righe.Length - 1
                ColumnText.ShowTextAligned(cb, iTextSharp.text.Element.ALIGN_LEFT, New iTextSharp.text.Phrase(Convert.ToString(righe(r)), carattere), sinistra, alto - 14 * r, 0)
            Next
            Dim logo As String = Convert.ToString(FileNameLogo.nome)
            If logo <> "" AndAlso File.Exists(logo) Then
                Try
                    Dim img As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(logo)
                    img.ScaleToFit(150, 50)
                    img.SetAbsolutePosition(destra - img.ScaledWidth, alto - 36)
                    cb.AddImage(img)
                Catch ex As Exception
                End Try
            End If
            cb.MoveTo(sinistra, alto - 44)
            cb.LineTo(destra, alto - 44)
            cb.Stroke()

            Dim piede As String = Convert.ToString(TextBox_footer)
            If fg_CheckBox_username Then piede = String.Format("{0}   {1}", piede, TextBox_username)
            If fg_CheckBox_datetime Then piede = String.Format("{0}   {1}", piede, DateTime.Now.ToString("yyyy/MM/dd HH:mm"))
            cb.MoveTo(sinistra, 45)
            cb.LineTo(destra, 45)
            cb.Stroke()
            ColumnText.ShowTextAligned(cb, iTextSharp.text.Element.ALIGN_LEFT, New iTextSharp.text.Phrase(piede.Trim, carattere), sinistra, 32, 0)
            ColumnText.ShowTextAligned(cb, iTextSharp.text.Element.ALIGN_RIGHT, New iTextSharp.text.Phrase(writer.PageNumber.ToString(CultureInfo.InvariantCulture), carattere), destra, 32, 0)
        End Sub
    End Class

#End Region

End Class
