''' <summary>
''' Impostazioni delle curve del file visualizzato (tabella chart_&lt;tabella dati&gt;, il cui nome è in Tag), una riga
''' per riga del chart, raccolte comprese: mostra, colore, spessore, marcatore, scala del primo asse e soglie di
''' allarme A e B (vuota = nessuna). Applica le salva e ridisegna i grafici di Form_VisualizzaDati; Nuovo grafico apre
''' FormAddGraph, che legge le curve da DG_SetupGraphs, per una nuova raccolta.
''' </summary>
Public Class ChartSettingsDialog

    ''' <summary>
    ''' Columns are built here in display order before any row exists; CaricaCurve and Apply then
    ''' address every cell by these names.
    ''' </summary>
    Private Sub ChartSettingsDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Dizionario.StringaTesto(3280)
        ApplyToolStripButton.Text = Dizionario.StringaTesto(3308)
        AddGraphToolStripButton.Text = Dizionario.StringaTesto1(4450)
        ExitToolStripButton.Text = Dizionario.StringaTesto(3374)

        ' Apply never reads the name, text or collection cells back, so these values pass through
        ' the grid unchanged.
        Colonna(New DataGridViewTextBoxColumn, "Col_CurveName", "", True).Visible = False
        Colonna(New DataGridViewTextBoxColumn, "Col_CurveText", Dizionario.StringaTesto1(4451), True).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Colonna(New DataGridViewCheckBoxColumn, "Col_ShowCurve", Dizionario.StringaTesto1(4452), False)
        ' The colour column is read-only because the colour lives in the cell style, not in Value.
        ' A click sets it through the colour dialog, and Apply reads it back from Style.BackColor.
        Colonna(New DataGridViewTextBoxColumn, "Col_CurveColor", Dizionario.StringaTesto1(4453), True)
        Colonna(New DataGridViewTextBoxColumn, "Col_CurveWidth", Dizionario.StringaTesto1(4454), False)
        Colonna(New DataGridViewCheckBoxColumn, "Col_ShowMarker", Dizionario.StringaTesto1(4455), False)
        Colonna(New DataGridViewTextBoxColumn, "Col_Collection", Dizionario.StringaTesto1(4456), True)
        Colonna(New DataGridViewCheckBoxColumn, "Col_FirstAxis_Autoscale", Dizionario.StringaTesto1(4457), False)
        Colonna(New DataGridViewTextBoxColumn, "Col_FirstAxis_Min", Dizionario.StringaTesto1(4458), False)
        Colonna(New DataGridViewTextBoxColumn, "Col_FirstAxis_Max", Dizionario.StringaTesto1(4459), False)
        Colonna(New DataGridViewTextBoxColumn, "Col_AlarmA", Dizionario.StringaTesto1(4460), False)
        Colonna(New DataGridViewTextBoxColumn, "Col_AlarmB", Dizionario.StringaTesto1(4461), False)

        CaricaCurve()
    End Sub

    ''' <summary>
    ''' Sorting is off because Apply writes grid row i into array index i; a sorted grid would give
    ''' each row's settings to another curve. The column is returned so the caller can set Visible
    ''' or AutoSizeMode on the same line.
    ''' </summary>
    Private Function Colonna(ByVal c As DataGridViewColumn, ByVal nome As String, ByVal testo As String, ByVal solaLettura As Boolean) As DataGridViewColumn
        c.Name = nome
        c.HeaderText = testo
        c.ReadOnly = solaLettura
        c.SortMode = DataGridViewColumnSortMode.NotSortable
        DG_SetupGraphs.Columns.Add(c)
        Return c
    End Function

    ' una riga per curva del chart, dalle impostazioni salvate
    Private Sub CaricaCurve()
        ' Clearing first stops a reload after FormAddGraph from doubling the rows. If
        ' Leggi_InfoChart returns False the grid stays empty, and an Apply then sets NumeroMisure
        ' to 0.
        DG_SetupGraphs.Rows.Clear()
        ' Me.Tag must be set before the dialog loads; a Tag left as Nothing throws here.
        If Leggi_InfoChart("db_renvifen", Me.Tag.ToString) = False Then Exit Sub
        For i As Integer = 0 To NumeroMisure - 1
            ' Rows.Add returns the new row's index, so curve 0 sits in row 0 and is numbered 1 in
            ' its header.
            With DG_SetupGraphs.Rows(DG_SetupGraphs.Rows.Add())
                .HeaderCell.Value = (i + 1).ToString
                .Cells("Col_CurveName").Value = curveName(i)
                .Cells("Col_CurveText").Value = curveText(i)
                .Cells("Col_ShowCurve").Value = fg_ShowCurve(i)
                .Cells("Col_CurveColor").Style.BackColor = colorCurve(i)
                .Cells("Col_CurveColor").Style.SelectionBackColor = colorCurve(i)
                .Cells("Col_CurveWidth").Value = curveWidth(i)
                .Cells("Col_ShowMarker").Value = fg_ShowMarker(i)
                .Cells("Col_Collection").Value = curveCollection(i)
                .Cells("Col_FirstAxis_Autoscale").Value = fg_FirstAxis_AutoScale(i)
                .Cells("Col_FirstAxis_Min").Value = valMin_FirstAxis(i)
                .Cells("Col_FirstAxis_Max").Value = valMax_FirstAxis(i)
                ' An alarm whose flag is off shows blank, the rule Apply reverses: a flag of True
                ' with a value of 30 shows "30".
                .Cells("Col_AlarmA").Value = If(fg_alarm_a_show(i), val_alarm_a(i).ToString, "")
                .Cells("Col_AlarmB").Value = If(fg_alarm_b_show(i), val_alarm_b(i).ToString, "")
            End With
        Next
    End Sub

    ' rilegge le curve e ridisegna i grafici del visualizzatore aperto
    Private Sub AggiornaVisualizzatore()
        ' Every open viewer is refreshed. ToList copies the list so the loop does not walk
        ' Application.OpenForms itself while the forms reload.
        For Each f As Form_VisualizzaDati In Application.OpenForms.OfType(Of Form_VisualizzaDati)().ToList()
            f.Reload()
            f.ReLocationGraphs()
            f.Load_Graphs()
        Next
    End Sub

    Private Sub DG_SetupGraphs_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_SetupGraphs.CellClick
        ' Header clicks carry index -1 and are ignored, as are clicks outside the colour column.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse DG_SetupGraphs.Columns(e.ColumnIndex).Name <> "Col_CurveColor" Then Exit Sub
        With DG_SetupGraphs.Rows(e.RowIndex).Cells(e.ColumnIndex)
            ColorDialog1.Color = .Style.BackColor
            If ColorDialog1.ShowDialog(Me) = DialogResult.OK Then
                .Style.BackColor = ColorDialog1.Color
                .Style.SelectionBackColor = ColorDialog1.Color
            End If
        End With
    End Sub

    Private Sub ApplyToolStripButton_Click(sender As Object, e As EventArgs) Handles ApplyToolStripButton.Click
        ' Commits a cell still being edited; otherwise its old value would be read.
        DG_SetupGraphs.EndEdit()
        Try
            ' A failed conversion stops at that cell, shows the exception text and returns before
            ' NumeroMisure or the file change. Rows already passed keep their new values in the
            ' arrays.
            For i As Integer = 0 To DG_SetupGraphs.Rows.Count - 1
                With DG_SetupGraphs.Rows(i)
                    fg_ShowCurve(i) = Convert.ToBoolean(.Cells("Col_ShowCurve").Value)
                    colorCurve(i) = .Cells("Col_CurveColor").Style.BackColor
                    ' A negative width such as -1 overflows UInt32 and ends in the message. Min
                    ' and max fail the same way on any value Convert.ToInt32 rejects.
                    curveWidth(i) = Convert.ToUInt32(.Cells("Col_CurveWidth").Value)
                    fg_ShowMarker(i) = Convert.ToBoolean(.Cells("Col_ShowMarker").Value)
                    fg_FirstAxis_AutoScale(i) = Convert.ToBoolean(.Cells("Col_FirstAxis_Autoscale").Value)
                    valMin_FirstAxis(i) = Convert.ToInt32(.Cells("Col_FirstAxis_Min").Value)
                    valMax_FirstAxis(i) = Convert.ToInt32(.Cells("Col_FirstAxis_Max").Value)
                    ' Convert.ToString turns an empty cell into "", and Trim makes a cell holding
                    ' only spaces count as blank too.
                    Dim a As String = Convert.ToString(.Cells("Col_AlarmA").Value).Trim
                    Dim b As String = Convert.ToString(.Cells("Col_AlarmB").Value).Trim
                    fg_alarm_a_show(i) = (a <> "")
                    ' A blank cell gives a flag of False and a value of 0; "25" gives True and 25.
                    val_alarm_a(i) = If(a = "", 0, Convert.ToInt32(a))
                    fg_alarm_b_show(i) = (b <> "")
                    val_alarm_b(i) = If(b = "", 0, Convert.ToInt32(b))
                End With
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        ' The count is set only after every row has converted, and before Scrivi_InfoChart runs.
        NumeroMisure = DG_SetupGraphs.Rows.Count
        Scrivi_InfoChart("db_renvifen", Me.Tag.ToString)
        AggiornaVisualizzatore()
    End Sub

    ' nuova raccolta di curve; FormAddGraph riceve "numero misure;tabella dati"
    Private Sub AddGraphToolStripButton_Click(sender As Object, e As EventArgs) Handles AddGraphToolStripButton.Click
        Using f As New FormAddGraph
            ' With 6 measures the Tag is "6;" followed by the data table name.
            f.Tag = String.Format("{0};{1}", NumeroMisure, Me.Tag)
            f.ShowDialog(Me)
        End Using
        ' The grid reloads whatever FormAddGraph returned, so grid edits not yet applied are
        ' dropped.
        CaricaCurve()
        AggiornaVisualizzatore()
    End Sub

    Private Sub ExitToolStripButton_Click(sender As Object, e As EventArgs) Handles ExitToolStripButton.Click
        Me.Close()
    End Sub

End Class
