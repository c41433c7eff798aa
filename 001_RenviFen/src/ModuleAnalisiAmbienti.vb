''' <summary>
''' Shared by the environment analyses opened from the data viewer (PMV, discomfort, WBGT, IREQ, PHS).
''' </summary>
Module ModuleAnalisiAmbienti

    ''' <summary>
    ''' Fills an analysis form's statistics grid: a first
    ''' column of row names, then one column per measure of dtStatMax ("max_N"), headed and tagged
    ''' like the data viewer's "text_N" column, with rows Max, Min, Avg, Std, Max-Min, Max-Avg,
    ''' Avg-Min. Row 2 (Avg) is where the analyses take their averages, found by column Tag.
    ''' </summary>
    Public Sub CaricaStatistica(ByVal grid As DataGridView)
        grid.Rows.Clear()
        grid.Columns.Clear()

        grid.Columns.Add("statistics", Dizionario.StringaTesto(3304))
        grid.Columns("statistics").Tag = "statistics"
        ' Statistic names lose "max_" to find the matching "text_" column for header and Tag. A
        ' statistic without such a column throws.
        For i As Integer = 0 To dtStatMax.Columns.Count - 1
            Dim col_name As String = dtStatMax.Columns(i).ColumnName.Trim.ToLower(Globalization.CultureInfo.InvariantCulture).Replace("max_", "")
            Dim col_text As String = Form_VisualizzaDati.DataGridViewDati.Columns($"text_{col_name}").HeaderText
            Dim col_tag As String = Form_VisualizzaDati.DataGridViewDati.Columns($"text_{col_name}").Tag
            grid.Columns.Add($"meas_{col_name}", col_text)
            grid.Columns($"meas_{col_name}").Tag = col_tag
        Next

        grid.Rows.Add(7)
        For icol As Integer = 0 To dtStatMax.Columns.Count - 1
            ' Max and min are stored as text with the local separator, so the differences in rows
            ' 4 to 6 convert them back under the current culture.
            grid.Rows(0).Cells(icol + 1).Value = dtStatMax.Rows(0).Item(icol).ToString.Replace(".", SeparatoreDecimale)  'massimi
            grid.Rows(1).Cells(icol + 1).Value = dtStatMin.Rows(0).Item(icol).ToString.Replace(".", SeparatoreDecimale) 'minimi
            grid.Rows(2).Cells(icol + 1).Value = Math.Round(dtStatAvg.Rows(0).Item(icol), 2) 'media
            grid.Rows(3).Cells(icol + 1).Value = Math.Round(dtStatStd.Rows(0).Item(icol), 4) 'std
            grid.Rows(4).Cells(icol + 1).Value = Math.Round(grid.Rows(0).Cells(icol + 1).Value - grid.Rows(1).Cells(icol + 1).Value, 2) 'Max-Min
            grid.Rows(5).Cells(icol + 1).Value = Math.Round(grid.Rows(0).Cells(icol + 1).Value - grid.Rows(2).Cells(icol + 1).Value, 4) 'Max-Avg
            grid.Rows(6).Cells(icol + 1).Value = Math.Round(grid.Rows(2).Cells(icol + 1).Value - grid.Rows(1).Cells(icol + 1).Value, 4) 'Avg-Min
        Next

        grid.Rows(0).Cells("statistics").Value = "Max"
        grid.Rows(1).Cells("statistics").Value = "Min"
        grid.Rows(2).Cells("statistics").Value = "Avg"
        grid.Rows(3).Cells("statistics").Value = "Std"
        grid.Rows(4).Cells("statistics").Value = "Max-Min"
        grid.Rows(5).Cells("statistics").Value = "Max-Avg"
        grid.Rows(6).Cells("statistics").Value = "Avg-Min"

        For icol As Integer = 0 To grid.Columns.Count - 1
            grid.Columns(icol).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        Next

        grid.RowHeadersVisible = False
        grid.Visible = True
    End Sub

End Module
