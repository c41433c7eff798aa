' Fills the form's main measurement grid from sample arrays held by the form, then computes
' per-column statistics from that grid. Each of the three fill routines copies one kind of sample
' array into DataGridView1. Column 0 gets a 1-based sample number, column 1 the log time, and each
' later column one quantity. A cell shows the measured value on white, or the quality text on
' yellow when one is present. The statistics routine reads back whatever the grid holds from
' column 2 onward, so it must run after a fill routine; it writes maximum, minimum, mean and
' standard deviation into DataGridView3 and copies them, with the quantity count and the first and
' last log times, into form-level fields.
Partial Public Class FormAnalisiDati
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DataGridView1 from MisDiscomfort, one row per sample, with Th, Tb, Tn, Tk, Tf, Tp and
    ''' Dt in columns 2 to 8.
    ''' </summary>
    Private Sub InserimentoDatiProgB()
        Dim i As Integer = 0

        ' Only NumeroCampioni - 1 rows are added, so the grid must already hold one row. With
        ' NumeroCampioni = 4, three rows are added and the loop writes rows 0 to 3. With 0 or 1
        ' samples nothing is added.
        If NumeroCampioni > 1 Then
            DataGridView1.Rows.Add(NumeroCampioni - 1)
        End If

        For i = 0 To NumeroCampioni - 1

            ' Sample numbers are 1-based, so row i shows i + 1.
            DataGridView1(0, i).Value = i + 1
            DataGridView1(1, i).Value = MisDiscomfort(i).DateLog
            ' Strips the "Date=" prefix carried in the logged time so only the time text remains.
            ' The test runs late-bound on the value just stored in the cell.
            If DataGridView1(1, i).Value.Contains("Date=") Then
                DataGridView1(1, i).Value = DataGridView1(1, i).Value.Replace("Date=", "")
            End If
            ' An empty qual means the reading is shown as a number on white. Any other qual
            ' replaces the number with its text on a yellow cell. Setting white explicitly also
            ' clears a yellow left on the cell by an earlier fill.
            If MisDiscomfort(i).Th.qual = "" Then
                DataGridView1(2, i).Value = (MisDiscomfort(i).Th.meas)
                DataGridView1(2, i).Style.BackColor = Color.White
            Else
                DataGridView1(2, i).Value = Convert.ToString((MisDiscomfort(i).Th.qual))
                DataGridView1(2, i).Style.BackColor = Color.Yellow
            End If

            If MisDiscomfort(i).Tb.qual = "" Then
                DataGridView1(3, i).Value = (MisDiscomfort(i).Tb.meas)
                DataGridView1(3, i).Style.BackColor = Color.White
            Else
                DataGridView1(3, i).Value = Convert.ToString((MisDiscomfort(i).Tb.qual))
                DataGridView1(3, i).Style.BackColor = Color.Yellow
            End If

            If MisDiscomfort(i).Tn.qual = "" Then
                DataGridView1(4, i).Value = (MisDiscomfort(i).Tn.meas)
                DataGridView1(4, i).Style.BackColor = Color.White
            Else
                DataGridView1(4, i).Value = Convert.ToString((MisDiscomfort(i).Tn.qual))
                DataGridView1(4, i).Style.BackColor = Color.Yellow
            End If

            If MisDiscomfort(i).Tk.qual = "" Then
                DataGridView1(5, i).Value = (MisDiscomfort(i).Tk.meas)
                DataGridView1(5, i).Style.BackColor = Color.White
            Else
                DataGridView1(5, i).Value = Convert.ToString((MisDiscomfort(i).Tk.qual))
                DataGridView1(5, i).Style.BackColor = Color.Yellow
            End If

            If MisDiscomfort(i).Tf.qual = "" Then
                DataGridView1(6, i).Value = (MisDiscomfort(i).Tf.meas)
                DataGridView1(6, i).Style.BackColor = Color.White
            Else
                DataGridView1(6, i).Value = Convert.ToString((MisDiscomfort(i).Tf.qual))
                DataGridView1(6, i).Style.BackColor = Color.Yellow
            End If

            If MisDiscomfort(i).Tp.qual = "" Then
                DataGridView1(7, i).Value = (MisDiscomfort(i).Tp.meas)
                DataGridView1(7, i).Style.BackColor = Color.White
            Else
                DataGridView1(7, i).Value = Convert.ToString((MisDiscomfort(i).Tp.qual))
                DataGridView1(7, i).Style.BackColor = Color.Yellow
            End If

            If MisDiscomfort(i).Dt.qual = "" Then
                DataGridView1(8, i).Value = (MisDiscomfort(i).Dt.meas)
                DataGridView1(8, i).Style.BackColor = Color.White
            Else
                DataGridView1(8, i).Value = Convert.ToString((MisDiscomfort(i).Dt.qual))
                DataGridView1(8, i).Style.BackColor = Color.Yellow
            End If

        Next

    End Sub

    ''' <summary>
    ''' Same pattern as InserimentoDatiProgB for MisDiscomfortB1, over thirteen quantities in
    ''' columns 2 to 14: Th, Tb, Tk and Tf, then three groups of Tp, Tn and Dt. Here Tk sits in
    ''' column 4, not 5, so the grid needs at least 15 columns and a different layout.
    ''' </summary>
    Private Sub InserimentoDatiProgB1()
        Dim i As Integer = 0

        If NumeroCampioni > 1 Then
            DataGridView1.Rows.Add(NumeroCampioni - 1)
        End If

        For i = 0 To NumeroCampioni - 1

            DataGridView1(0, i).Value = i + 1
            DataGridView1(1, i).Value = MisDiscomfortB1(i).DateLog
            If DataGridView1(1, i).Value.Contains("Date=") Then
                DataGridView1(1, i).Value = DataGridView1(1, i).Value.Replace("Date=", "")
            End If
            If MisDiscomfortB1(i).Th.qual = "" Then
                DataGridView1(2, i).Value = (MisDiscomfortB1(i).Th.meas)
                DataGridView1(2, i).Style.BackColor = Color.White
            Else
                DataGridView1(2, i).Value = Convert.ToString((MisDiscomfortB1(i).Th.qual))
                DataGridView1(2, i).Style.BackColor = Color.Yellow
            End If

            If MisDiscomfortB1(i).Tb.qual = "" Then
                DataGridView1(3, i).Value = (MisDiscomfortB1(i).Tb.meas)
                DataGridView1(3, i).Style.BackColor = Color.White
            Else
                DataGridView1(3, i).Value = Convert.ToString((MisDiscomfortB1(i).Tb.qual))
                DataGridView1(3, i).Style.BackColor = Color.Yellow
            End If

            If MisDiscomfortB1(i).Tk.qual = "" Then
                DataGridView1(4, i).Value = (MisDiscomfortB1(i).Tk.meas)
                DataGridView1(4, i).Style.BackColor = Color.White
            Else
                DataGridView1(4, i).Value = Convert.ToString((MisDiscomfortB1(i).Tk.qual))
                DataGridView1(4, i).Style.BackColor = Color.Yellow
            End If

            If MisDiscomfortB1(i).Tf.qual = "" Then
                DataGridView1(5, i).Value = (MisDiscomfortB1(i).Tf.meas)
                DataGridView1(5, i).Style.BackColor = Color.White
            Else
                DataGridView1(5, i).Value = Convert.ToString((MisDiscomfortB1(i).Tf.qual))
                DataGridView1(5, i).Style.BackColor = Color.Yellow
            End If

            ' First of the three Tp/Tn/Dt groups. Group m starts at column 3m + 3, so group 1
            ' fills columns 6 to 8, group 2 fills 9 to 11 and group 3 fills 12 to 14.
            If MisDiscomfortB1(i).Tp1.qual = "" Then
                DataGridView1(6, i).Value = (MisDiscomfortB1(i).Tp1.meas)
                DataGridView1(6, i).Style.BackColor = Color.White
            Else
                DataGridView1(6, i).Value = Convert.ToString((MisDiscomfortB1(i).Tp1.qual))
                DataGridView1(6, i).Style.BackColor = Color.Yellow
            End If

            If MisDiscomfortB1(i).Tn1.qual = "" Then
                DataGridView1(7, i).Value = (MisDiscomfortB1(i).Tn1.meas)
                DataGridView1(7, i).Style.BackColor = Color.White
            Else
                DataGridView1(7, i).Value = Convert.ToString((MisDiscomfortB1(i).Tn1.qual))
                DataGridView1(7, i).Style.BackColor = Color.Yellow
            End If

            If MisDiscomfortB1(i).Dt1.qual = "" Then
                DataGridView1(8, i).Value = (MisDiscomfortB1(i).Dt1.meas)
                DataGridView1(8, i).Style.BackColor = Color.White
            Else
                DataGridView1(8, i).Value = Convert.ToString((MisDiscomfortB1(i).Dt1.qual))
                DataGridView1(8, i).Style.BackColor = Color.Yellow
            End If

            If MisDiscomfortB1(i).Tp2.qual = "" Then
                DataGridView1(9, i).Value = (MisDiscomfortB1(i).Tp2.meas)
                DataGridView1(9, i).Style.BackColor = Color.White
            Else
                DataGridView1(9, i).Value = Convert.ToString((MisDiscomfortB1(i).Tp2.qual))
                DataGridView1(9, i).Style.BackColor = Color.Yellow
            End If

            If MisDiscomfortB1(i).Tn2.qual = "" Then
                DataGridView1(10, i).Value = (MisDiscomfortB1(i).Tn2.meas)
                DataGridView1(10, i).Style.BackColor = Color.White
            Else
                DataGridView1(10, i).Value = Convert.ToString((MisDiscomfortB1(i).Tn2.qual))
                DataGridView1(10, i).Style.BackColor = Color.Yellow
            End If

            If MisDiscomfortB1(i).Dt2.qual = "" Then
                DataGridView1(11, i).Value = (MisDiscomfortB1(i).Dt2.meas)
                DataGridView1(11, i).Style.BackColor = Color.White
            Else
                DataGridView1(11, i).Value = Convert.ToString((MisDiscomfortB1(i).Dt2.qual))
                DataGridView1(11, i).Style.BackColor = Color.Yellow
            End If

            If MisDiscomfortB1(i).Tp3.qual = "" Then
                DataGridView1(12, i).Value = (MisDiscomfortB1(i).Tp3.meas)
                DataGridView1(12, i).Style.BackColor = Color.White
            Else
                DataGridView1(12, i).Value = Convert.ToString((MisDiscomfortB1(i).Tp3.qual))
                DataGridView1(12, i).Style.BackColor = Color.Yellow
            End If

            If MisDiscomfortB1(i).Tn3.qual = "" Then
                DataGridView1(13, i).Value = (MisDiscomfortB1(i).Tn3.meas)
                DataGridView1(13, i).Style.BackColor = Color.White
            Else
                DataGridView1(13, i).Value = Convert.ToString((MisDiscomfortB1(i).Tn3.qual))
                DataGridView1(13, i).Style.BackColor = Color.Yellow
            End If

            If MisDiscomfortB1(i).Dt3.qual = "" Then
                DataGridView1(14, i).Value = (MisDiscomfortB1(i).Dt3.meas)
                DataGridView1(14, i).Style.BackColor = Color.White
            Else
                DataGridView1(14, i).Value = Convert.ToString((MisDiscomfortB1(i).Dt3.qual))
                DataGridView1(14, i).Style.BackColor = Color.Yellow
            End If

        Next

    End Sub

    ''' <summary>
    ''' Fills DataGridView1 from MisuraC with Lx, Ta, Trh, RH, Va, Fl and Tv in columns 2 to 8. It
    ''' uses the same row-count precondition and white/yellow coding as the other fill routines.
    ''' </summary>
    Private Sub InserimentoDatiC()
        Dim i As Integer = 0

        If NumeroCampioni > 1 Then
            DataGridView1.Rows.Add(NumeroCampioni - 1)
        End If

        For i = 0 To NumeroCampioni - 1

            DataGridView1(0, i).Value = i + 1
            DataGridView1(1, i).Value = MisuraC(i).DateLog
            If DataGridView1(1, i).Value.Contains("Date=") Then
                DataGridView1(1, i).Value = DataGridView1(1, i).Value.Replace("Date=", "")
            End If

            If MisuraC(i).Lx.qual = "" Then
                DataGridView1(2, i).Value = (MisuraC(i).Lx.meas)
                DataGridView1(2, i).Style.BackColor = Color.White
            Else
                DataGridView1(2, i).Value = Convert.ToString((MisuraC(i).Lx.qual))
                DataGridView1(2, i).Style.BackColor = Color.Yellow
            End If

            If MisuraC(i).Ta.qual = "" Then
                DataGridView1(3, i).Value = (MisuraC(i).Ta.meas)
                DataGridView1(3, i).Style.BackColor = Color.White
            Else
                DataGridView1(3, i).Value = Convert.ToString((MisuraC(i).Ta.qual))
                DataGridView1(3, i).Style.BackColor = Color.Yellow
            End If

            If MisuraC(i).Trh.qual = "" Then
                DataGridView1(4, i).Value = (MisuraC(i).Trh.meas)
                DataGridView1(4, i).Style.BackColor = Color.White
            Else
                DataGridView1(4, i).Value = Convert.ToString((MisuraC(i).Trh.qual))
                DataGridView1(4, i).Style.BackColor = Color.Yellow
            End If

            If MisuraC(i).RH.qual = "" Then
                DataGridView1(5, i).Value = (MisuraC(i).RH.meas)
                DataGridView1(5, i).Style.BackColor = Color.White
            Else
                DataGridView1(5, i).Value = Convert.ToString((MisuraC(i).RH.qual))
                DataGridView1(5, i).Style.BackColor = Color.Yellow
            End If

            If MisuraC(i).Va.qual = "" Then
                DataGridView1(6, i).Value = (MisuraC(i).Va.meas)
                DataGridView1(6, i).Style.BackColor = Color.White
            Else
                DataGridView1(6, i).Value = Convert.ToString((MisuraC(i).Va.qual))
                DataGridView1(6, i).Style.BackColor = Color.Yellow
            End If

            If MisuraC(i).Fl.qual = "" Then
                DataGridView1(7, i).Value = (MisuraC(i).Fl.meas)
                DataGridView1(7, i).Style.BackColor = Color.White
            Else
                DataGridView1(7, i).Value = Convert.ToString((MisuraC(i).Fl.qual))
                DataGridView1(7, i).Style.BackColor = Color.Yellow
            End If

            If MisuraC(i).Tv.qual = "" Then
                DataGridView1(8, i).Value = (MisuraC(i).Tv.meas)
                DataGridView1(8, i).Style.BackColor = Color.White
            Else
                DataGridView1(8, i).Value = Convert.ToString((MisuraC(i).Tv.qual))
                DataGridView1(8, i).Style.BackColor = Color.Yellow
            End If

        Next

    End Sub

    ''' <summary>
    ''' Computes maximum, minimum, mean and standard deviation for every grid column from index 2
    ''' on. The figures are kept as tipomis entries whose Tipo is either Nothing, meaning valid, or
    ''' the text "ERR.".
    ''' </summary>
    Private Sub InserimentoStatisticaC()
        Dim i, j, k As Integer
        ' n counts the grid columns after the sample number and date. Statistics index i maps to
        ' grid column i + 2 and to DataGridView3 column i + 1. Arrays declared with (n) have n + 1
        ' slots, of which 0 to n - 1 hold statistics. read has room for one parsed value per row.
        Dim n As Integer = DataGridView1.ColumnCount - 2
        k = DataGridView1.RowCount
        Dim temp(n) As tipomis
        Dim [partial](n) As tipomis
        Dim max(n) As tipomis
        Dim min(n) As tipomis
        Dim read(k) As tipomis

        ' First pass: seeds max and min of each column with the first row whose cell CDbl can
        ' convert. Exit For leaves only the row loop. Rows whose text fails conversion fall into
        ' the empty Catch and are skipped. If no row converts, max and min keep their default
        ' Value.
        For i = 0 To n - 1
            temp(i).Value = 0
            [partial](i).Value = 0
            ' Tipo set to Nothing marks the entry as error-free. Later passes test Tipo Is Nothing
            ' to choose between showing the number and showing "ERR.".
            max(i).Tipo = Nothing
            min(i).Tipo = Nothing
            temp(i).Tipo = Nothing
            [partial](i).Tipo = Nothing

            For j = 0 To k - 1

                Try
                    read(j).Value = CDbl(DataGridView1(i + 2, j).Value)
                    max(i).Value = CDbl(DataGridView1(i + 2, j).Value)
                    min(i).Value = CDbl(DataGridView1(i + 2, j).Value)
                    Exit For
                Catch ex As Exception


                End Try

            Next
        Next


        ' Second pass: sums every row into temp and widens max and min. A single cell that fails
        ' conversion marks all four statistics of that column "ERR.", while the loop still runs
        ' through the remaining rows.
        For j = 0 To n - 1

            For i = 0 To k - 1

                Try

                    read(i).Value = CDbl(DataGridView1(j + 2, i).Value)
                    temp(j).Value = temp(j).Value + read(i).Value

                    If max(j).Value < read(i).Value Then

                        max(j).Value = read(i).Value


                    End If

                    If min(j).Value > read(i).Value Then

                        min(j).Value = read(i).Value


                    End If

                    ' Resets the row's default background to white. Yellow set on individual cells
                    ' by the fill routines is a cell style, so it takes precedence and stays
                    ' visible.
                    DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.White

                Catch ex As Exception


                    temp(j).Tipo = "ERR."
                    max(j).Tipo = "ERR."
                    min(j).Tipo = "ERR."
                    [partial](j).Tipo = "ERR."

                End Try


            Next

            ' The mean is sum / k, rounded to two decimals through CInt, which rounds to the
            ' nearest integer with halves going to even. For example, a sum of 64.37 over k = 3
            ' gives 21.4566…; times 100 is 2145.66, CInt gives 2146, and the result is 21.46.
            If temp(j).Tipo Is Nothing Then
                temp(j).Value = temp(j).Value / k
                temp(j).Value = CInt(temp(j).Value * 100)
                temp(j).Value = temp(j).Value / 100
            End If


        Next

        If [partial](j).Tipo Is Nothing Then

            ' Population standard deviation per column: the squared deviations from the already
            ' rounded mean are summed, divided by k, square-rooted and rounded to four decimals.
            ' For example, values 20 and 22 give mean 21, squares 1 + 1 = 2, 2 / 2 = 1 and a
            ' square root of 1.
            For j = 0 To n - 1

                Try

                    For i = 0 To k - 1

                        read(i).Value = CDbl(DataGridView1(j + 2, i).Value)
                        [partial](j).Value = [partial](j).Value + (read(i).Value - temp(j).Value) ^ 2

                    Next
                    [partial](j).Value = Math.Sqrt([partial](j).Value / k)
                    [partial](j).Value = CInt([partial](j).Value * 10000)
                    [partial](j).Value = [partial](j).Value / 10000

                Catch ex As Exception


                    ' A column with any non-convertible cell ends up "ERR." here, because the
                    ' conversion fails on the same cell that flagged it in the previous pass.
                    [partial](j).Tipo = "ERR."

                End Try

            Next

        End If


        ' Writes results into DataGridView3 at column j + 1: row 0 is max, row 1 min, row 2 mean
        ' and row 3 standard deviation. "ERR." is written in place of the number wherever Tipo is
        ' set. Column 0 is not written here.
        For j = 0 To n - 1


            If max(j).Tipo Is Nothing Then
                DataGridView3.Item(j + 1, 0).Value = max(j).Value
            Else
                DataGridView3.Item(j + 1, 0).Value = max(j).Tipo
            End If

            If min(j).Tipo Is Nothing Then
                DataGridView3.Item(j + 1, 1).Value = min(j).Value
            Else
                DataGridView3.Item(j + 1, 1).Value = min(j).Tipo
            End If

            If temp(j).Tipo Is Nothing Then
                DataGridView3.Item(j + 1, 2).Value = temp(j).Value
            Else
                DataGridView3.Item(j + 1, 2).Value = temp(j).Tipo
            End If


            If [partial](j).Tipo Is Nothing Then
                DataGridView3.Item(j + 1, 3).Value = [partial](j).Value
            Else
                DataGridView3.Item(j + 1, 3).Value = [partial](j).Tipo
            End If
        Next

        For j = 0 To n - 1

            ' Copies whole tipomis entries, both Value and Tipo, so each error flag travels with
            ' its figure. Each of the four form arrays needs at least n slots.
            ValoreMedioAmbiente(j) = temp(j)
            ValoreMaxAmbiente(j) = max(j)
            ValoreMinAmbiente(j) = min(j)
            ValoreDvStAmbiente(j) = [partial](j)

        Next

        ' Records how many leading slots of the four arrays now hold statistics.
        NumeroGrandezze = n
        ' The first and last grid rows supply the time span of the samples. This needs at least
        ' one row, since with k = 0 the index k - 1 would be -1.
        PrimoCampione.DateLog = (DataGridView1(1, 0).Value)
        UltimoCampione.DateLog = (DataGridView1(1, k - 1).Value)

    End Sub

End Class
