' Shows a set of logged samples in DataGridView1 and summarizes them. InserimentoDati writes one
' row per entry of Variabili.Misura and shows a quantity's qualifier text in place of its value
' when one is set. It fills two extra columns from Principale_PMV, reading the results back from
' Variabili.PMV and Variabili.PPD. InserimentoStatistica works only on what DataGridView1 holds,
' so it must run after the grid is filled. It writes max, min, mean and standard deviation per
' column into DataGridView3, then copies them into the shared Variabili arrays and into the first
' element of Misura or MisDiscomfort; Arrotonda does the two-decimal rounding of the comfort
' indices.
Option Explicit On
Imports System.Data.SqlClient
Imports System.Drawing.Color
Imports System.Windows.Forms.FormWindowState
Imports System.Windows.Forms.DataGridView
Imports System.Windows.Forms.DataGridViewCell
Imports System.Windows.Forms.DataGridViewSelectionMode
Imports System.Windows.Forms.HorizontalAlignment
Imports Microsoft.VisualBasic.PowerPacks
Partial Public Class FormAnalisiDati
    Inherits System.Windows.Forms.Form

#Region " Variabili Private "
    '  Inserimento Dati 
    Private Sub InserimentoDati()
        Dim Loop_start As Integer = 0
        Dim T As Double
        Dim n As Double
        ' Rows.Add(count) appends that many rows, so the grid must already hold one row when this
        ' runs. With 5 samples it adds 4, and the loop then writes rows 0 to 4. With one sample
        ' nothing is added and the existing row 0 is used as it is.
        If Variabili.NumeroCampioni > 1 Then
            Me.DataGridView1.Rows.Add((Variabili.NumeroCampioni - 1))
        End If
        For Loop_start = 0 To Variabili.NumeroCampioni - 1
            ' Column 0 holds a 1-based sample number and column 1 the log time. The quantity
            ' columns start at 2, which is why InserimentoStatistica leaves out the first two
            ' columns.
            Me.DataGridView1.Item(0, Loop_start).Value = CInt(Loop_start + 1)
            Me.DataGridView1.Item(1, Loop_start).Value = Variabili.Misura(Loop_start).DateLog
            ' The cell is late bound, so Contains and Replace act on the DateLog string, and
            ' Replace removes every occurrence of the "Date=" marker, not only a leading one.
            If Me.DataGridView1.Item(1, Loop_start).Value.Contains("Date=") Then
                Me.DataGridView1.Item(1, Loop_start).Value = Me.DataGridView1.Item(1, Loop_start).Value.Replace("Date=", "")
            End If

            ' The same pattern repeats for columns 2 to 11 in the fixed order Tw, Tg, Ta, Pr, RH,
            ' Va, Tr, WBGTi, WBGTo, WCI. An empty qual means the reading is usable, so its meas is
            ' shown on white; otherwise the qual text replaces the number and the cell turns
            ' yellow. InserimentoStatistica relies on this column order when it maps statistics
            ' back to Misura(0).
            If Variabili.Misura(Loop_start).Tw.qual = "" Then
                Me.DataGridView1.Item(2, Loop_start).Value = Variabili.Misura(Loop_start).Tw.meas
                Me.DataGridView1.Item(2, Loop_start).Style.BackColor = White
            Else
                Me.DataGridView1.Item(2, Loop_start).Value = Convert.ToString(Variabili.Misura(Loop_start).Tw.qual)
                ' A colour set on the cell's own Style takes precedence over the row
                ' DefaultCellStyle, so this yellow stays visible after InserimentoStatistica
                ' paints the rows white.
                Me.DataGridView1.Item(2, Loop_start).Style.BackColor = Yellow
            End If

            If Variabili.Misura(Loop_start).Tg.qual = "" Then
                Me.DataGridView1.Item(3, Loop_start).Value = Variabili.Misura(Loop_start).Tg.meas
                Me.DataGridView1.Item(3, Loop_start).Style.BackColor = White
            Else
                Me.DataGridView1.Item(3, Loop_start).Value = Convert.ToString(Variabili.Misura(Loop_start).Tg.qual)
                Me.DataGridView1.Item(3, Loop_start).Style.BackColor = Yellow
            End If

            If Variabili.Misura(Loop_start).Ta.qual = "" Then
                Me.DataGridView1.Item(4, Loop_start).Value = Variabili.Misura(Loop_start).Ta.meas
                Me.DataGridView1.Item(4, Loop_start).Style.BackColor = White
            Else
                Me.DataGridView1.Item(4, Loop_start).Value = Convert.ToString(Variabili.Misura(Loop_start).Ta.qual)
                Me.DataGridView1.Item(4, Loop_start).Style.BackColor = Yellow
            End If

            If Variabili.Misura(Loop_start).Pr.qual = "" Then
                Me.DataGridView1.Item(5, Loop_start).Value = Variabili.Misura(Loop_start).Pr.meas
                Me.DataGridView1.Item(5, Loop_start).Style.BackColor = White
            Else
                Me.DataGridView1.Item(5, Loop_start).Value = Convert.ToString(Variabili.Misura(Loop_start).Pr.qual)
                Me.DataGridView1.Item(5, Loop_start).Style.BackColor = Yellow
            End If

            If Variabili.Misura(Loop_start).RH.qual = "" Then
                Me.DataGridView1.Item(6, Loop_start).Value = Variabili.Misura(Loop_start).RH.meas
                Me.DataGridView1.Item(6, Loop_start).Style.BackColor = White
            Else
                Me.DataGridView1.Item(6, Loop_start).Value = Convert.ToString(Variabili.Misura(Loop_start).RH.qual)
                Me.DataGridView1.Item(6, Loop_start).Style.BackColor = Yellow
            End If

            If Variabili.Misura(Loop_start).Va.qual = "" Then
                Me.DataGridView1.Item(7, Loop_start).Value = Variabili.Misura(Loop_start).Va.meas
                Me.DataGridView1.Item(7, Loop_start).Style.BackColor = White
            Else
                Me.DataGridView1.Item(7, Loop_start).Value = Convert.ToString(Variabili.Misura(Loop_start).Va.qual)
                Me.DataGridView1.Item(7, Loop_start).Style.BackColor = Yellow
            End If

            If Variabili.Misura(Loop_start).Tr.qual = "" Then
                Me.DataGridView1.Item(8, Loop_start).Value = Variabili.Misura(Loop_start).Tr.meas
                Me.DataGridView1.Item(8, Loop_start).Style.BackColor = White
            Else
                Me.DataGridView1.Item(8, Loop_start).Value = Convert.ToString(Variabili.Misura(Loop_start).Tr.qual)
                Me.DataGridView1.Item(8, Loop_start).Style.BackColor = Yellow
            End If

            If Variabili.Misura(Loop_start).WBGTi.qual = "" Then
                Me.DataGridView1.Item(9, Loop_start).Value = Variabili.Misura(Loop_start).WBGTi.meas
                Me.DataGridView1.Item(9, Loop_start).Style.BackColor = White
            Else
                Me.DataGridView1.Item(9, Loop_start).Value = Convert.ToString(Variabili.Misura(Loop_start).WBGTi.qual)
                Me.DataGridView1.Item(9, Loop_start).Style.BackColor = Yellow
            End If

            If Variabili.Misura(Loop_start).WBGTo.qual = "" Then
                Me.DataGridView1.Item(10, Loop_start).Value = Variabili.Misura(Loop_start).WBGTo.meas
                Me.DataGridView1.Item(10, Loop_start).Style.BackColor = White
            Else
                Me.DataGridView1.Item(10, Loop_start).Value = Convert.ToString(Variabili.Misura(Loop_start).WBGTo.qual)
                Me.DataGridView1.Item(10, Loop_start).Style.BackColor = Yellow
            End If

            If Variabili.Misura(Loop_start).WCI.qual = "" Then
                Me.DataGridView1.Item(11, Loop_start).Value = Variabili.Misura(Loop_start).WCI.meas
                Me.DataGridView1.Item(11, Loop_start).Style.BackColor = White
            Else
                Me.DataGridView1.Item(11, Loop_start).Value = Convert.ToString(Variabili.Misura(Loop_start).WCI.qual)
                Me.DataGridView1.Item(11, Loop_start).Style.BackColor = Yellow
            End If

            ' PMV and PPD need only air temperature, mean radiant temperature, humidity and air
            ' speed, so only those four qualifiers gate the calculation. A flagged Tw, Tg, Pr,
            ' WBGT or WCI value does not block it.
            If Variabili.Misura(Loop_start).RH.qual = "" AndAlso Variabili.Misura(Loop_start).Ta.qual = "" AndAlso _
            Variabili.Misura(Loop_start).Tr.qual = "" AndAlso Variabili.Misura(Loop_start).Va.qual = "" Then

                ' Ta and Tr are copied into locals so the unit conversion below never alters the
                ' stored Misura values or the numbers already shown in columns 4 and 8.
                T = Variabili.Misura(Loop_start).Ta.meas
                n = Variabili.Misura(Loop_start).Tr.meas
                ' Kelvin readings are shifted to Celsius and rounded to one decimal; for example,
                ' 296.15 K becomes 23.0.
                If Variabili.UnitMeasTemp.Contains("K") Then
                    T = T - 273.15
                    T = Math.Round(T, 1)
                    n = n - 273.15
                    n = Math.Round(n, 1)
                End If

                ' Fahrenheit is converted as (F - 32) * 5 / 9 in three steps: 77 F gives 45, then
                ' 225, then 25.0. Both checks use Contains on the unit text and are independent,
                ' and any unit text with neither K nor F is passed through unchanged.
                If Variabili.UnitMeasTemp.Contains("F") Then
                    T = T - 32
                    T = T * 5
                    T = T / 9
                    T = Math.Round(T, 1)
                    n = n - 32
                    n = n * 5
                    n = n / 9
                    n = Math.Round(n, 1)
                End If
                'MULTA IN CASO ARIA FREDDA PER PROBLEMI PMV
                Call Principale_PMV(Variabili.Misura(Loop_start).RH.meas, T, n, _
                Variabili.Misura(Loop_start).Va.meas, Variabili.Icl_clo_tot, Variabili.EnMet_Wm2, Variabili.Rend)

                ' The results are read from Variabili.PMV and Variabili.PPD after the call, so
                ' each row shows what the call left there for this sample. They are rounded to two
                ' decimals and stored as text, which CStr formats with the current culture's
                ' decimal separator.
                Me.DataGridView1.Item(12, Loop_start).Value = CStr(Arrotonda(Variabili.PMV, 2))
                Me.DataGridView1.Item(12, Loop_start).Style.BackColor = White
                Me.DataGridView1.Item(13, Loop_start).Value = CStr(Arrotonda(Variabili.PPD, 2))
                Me.DataGridView1.Item(13, Loop_start).Style.BackColor = White
            Else
                ' When any of the four inputs is flagged, both index cells show ERR on yellow
                ' instead of a value.
                Me.DataGridView1.Item(12, Loop_start).Value = "ERR"
                Me.DataGridView1.Item(12, Loop_start).Style.BackColor = Yellow
                Me.DataGridView1.Item(13, Loop_start).Value = "ERR"
                Me.DataGridView1.Item(13, Loop_start).Style.BackColor = Yellow
            End If
        Next Loop_start

    End Sub
    '  Arrotondamento valori 
    Private Function Arrotonda(ByVal Valx As Double, ByVal ncifre As Integer) As Double
        ' The ncifre argument is reused to hold the scale factor 10^ncifre. The value is scaled,
        ' rounded to a whole number with Math.Round, which sends midpoints to the even neighbour,
        ' and scaled back. For example, 0.456 with 2 digits gives 45.6, then 46, then 0.46, while
        ' 0.125 gives 12.5, which rounds to 12, so 0.12.
        ncifre = CInt(Math.Pow(10, ncifre))
        Valx *= ncifre
        Valx = Math.Round(Valx)
        Valx /= ncifre
        Arrotonda = Valx
    End Function
    '  Inserimento dati statistici 
    Private Sub InserimentoStatistica(ByVal tipo As Integer) 'tipo = 0 ambiente  = 1 disconfort
        Dim Loop_start As Integer
        Dim j As Integer
        Dim NumeroGrandezze As Integer
        Dim NumeroCampioni As Integer
        ' Every column after the index and date columns is treated as a quantity, so for the grid
        ' filled by InserimentoDati this covers the ten readings plus PMV and PPD. The statistics
        ' divide by RowCount, so every row counts as a sample.
        NumeroGrandezze = DataGridView1.ColumnCount - 2
        NumeroCampioni = DataGridView1.RowCount
        ' Arrays declared with an upper bound of NumeroGrandezze have one extra element, and only
        ' indexes 0 to NumeroGrandezze - 1 are filled. El_Colonna is scratch space that receives
        ' each cell value through its Value field.
        Dim Somma(NumeroGrandezze) As Variabili.tipomis
        Dim Max(NumeroGrandezze) As Variabili.tipomis
        Dim Min(NumeroGrandezze) As Variabili.tipomis
        Dim Dvst(NumeroGrandezze) As Variabili.tipomis
        Dim El_Colonna(NumeroCampioni) As Variabili.tipomis
        ' First pass: reset the accumulators, then seed Max and Min of each column from the first
        ' row whose cell value can be assigned without an exception. This makes the comparisons
        ' below start from an actual reading instead of zero.
        For Loop_start = 0 To NumeroGrandezze - 1
            Somma(Loop_start).Value = 0
            Dvst(Loop_start).Value = 0
            Max(Loop_start).Tipo = Nothing
            Min(Loop_start).Tipo = Nothing
            Somma(Loop_start).Tipo = Nothing
            Dvst(Loop_start).Tipo = Nothing
            For j = 0 To NumeroCampioni - 1
                Try
                    El_Colonna(j).Value = DataGridView1.Item(Loop_start + 2, j).Value
                    Max(Loop_start).Value = DataGridView1.Item(Loop_start + 2, j).Value
                    Min(Loop_start).Value = DataGridView1.Item(Loop_start + 2, j).Value
                    Exit For
                Catch ex As Exception
                End Try
            Next
        Next
        ' Second pass: sum each column and track its extremes. Any cell that makes the assignment
        ' or the arithmetic throw marks all four statistics of that column as ERR. and stops the
        ' scan, so a single failing cell sets the whole column to ERR.
        For Loop_start = 0 To NumeroGrandezze - 1
            For j = 0 To NumeroCampioni - 1
                Try
                    El_Colonna(j).Value = DataGridView1.Item(Loop_start + 2, j).Value
                    Somma(Loop_start).Value = Somma(Loop_start).Value + El_Colonna(j).Value
                    If Max(Loop_start).Value < El_Colonna(j).Value Then
                        Max(Loop_start).Value = El_Colonna(j).Value
                    End If
                    If Min(Loop_start).Value > El_Colonna(j).Value Then
                        Min(Loop_start).Value = El_Colonna(j).Value
                    End If
                    ' Each row reached without an exception gets a white default background, while
                    ' cells given their own yellow Style keep it.
                    DataGridView1.Rows(j).DefaultCellStyle.BackColor = White
                Catch ex As Exception
                    Somma(Loop_start).Tipo = "ERR."
                    Max(Loop_start).Tipo = "ERR."
                    Min(Loop_start).Tipo = "ERR."
                    Dvst(Loop_start).Tipo = "ERR."
                    Exit For
                End Try
            Next
            ' Only error-free columns get a mean: the sum is divided by the row count and kept to
            ' two decimals with CInt, which rounds to the nearest integer. For example, 71 over 3
            ' rows gives 23.6667, then 2366.67, CInt 2367, and finally 23.67. A column marked ERR.
            ' keeps its partial sum in Value.
            If Somma(Loop_start).Tipo Is Nothing Then
                Somma(Loop_start).Value = Somma(Loop_start).Value / NumeroCampioni
                Somma(Loop_start).Value = CInt(Somma(Loop_start).Value * 100)
                Somma(Loop_start).Value = Somma(Loop_start).Value / 100
            End If
        Next
        If Dvst(Loop_start).Tipo Is Nothing Then
            ' Population standard deviation around the two-decimal mean: the squared differences
            ' are summed, divided by the row count and square-rooted, then kept to four decimals.
            ' For example, readings 20 and 22 with mean 21 give 1 + 1 = 2, then 2 / 2 = 1, whose
            ' root is 1. A column whose cells throw here is marked ERR. as in the second pass.
            For Loop_start = 0 To NumeroGrandezze - 1
                Try
                    For j = 0 To NumeroCampioni - 1
                        El_Colonna(j).Value = DataGridView1.Item(Loop_start + 2, j).Value
                        Dvst(Loop_start).Value = Dvst(Loop_start).Value + (El_Colonna(j).Value - Somma(Loop_start).Value) ^ 2
                    Next
                    Dvst(Loop_start).Value = Math.Sqrt(Dvst(Loop_start).Value / NumeroCampioni)
                    Dvst(Loop_start).Value = CInt(Dvst(Loop_start).Value * 10000)
                    Dvst(Loop_start).Value = Dvst(Loop_start).Value / 10000
                Catch ex As Exception
                    Dvst(Loop_start).Tipo = "ERR."
                End Try
            Next
        End If
        ' DataGridView3 gets one column per quantity, offset by one, with rows 0 to 3 holding max,
        ' min, mean and deviation. Where a statistic is marked, its ERR. text is shown in place of
        ' the number.
        For Loop_start = 0 To NumeroGrandezze - 1
            If Max(Loop_start).Tipo Is Nothing Then
                DataGridView3.Item(Loop_start + 1, 0).Value = Max(Loop_start).Value
            Else
                DataGridView3.Item(Loop_start + 1, 0).Value = Max(Loop_start).Tipo
            End If
            If Min(Loop_start).Tipo Is Nothing Then
                DataGridView3.Item(Loop_start + 1, 1).Value = Min(Loop_start).Value
            Else
                DataGridView3.Item(Loop_start + 1, 1).Value = Min(Loop_start).Tipo
            End If
            If Somma(Loop_start).Tipo Is Nothing Then
                DataGridView3.Item(Loop_start + 1, 2).Value = Somma(Loop_start).Value
            Else
                DataGridView3.Item(Loop_start + 1, 2).Value = Somma(Loop_start).Tipo
            End If
            If Dvst(Loop_start).Tipo Is Nothing Then
                DataGridView3.Item(Loop_start + 1, 3).Value = Dvst(Loop_start).Value
            Else
                DataGridView3.Item(Loop_start + 1, 3).Value = Dvst(Loop_start).Tipo
            End If
        Next
        ' The same shared arrays receive the results whether tipo is 0 or 1, so the last call
        ' decides what they hold.
        For Loop_start = 0 To NumeroGrandezze - 1
            Variabili.ValoreMedioAmbiente(Loop_start) = Somma(Loop_start)
            Variabili.ValoreMaxAmbiente(Loop_start) = Max(Loop_start)
            Variabili.ValoreMinAmbiente(Loop_start) = Min(Loop_start)
            Variabili.ValoreDvStAmbiente(Loop_start) = Dvst(Loop_start)
        Next
        Variabili.NumeroGrandezze = NumeroGrandezze
        ' Column 1 of the first and last rows gives the time span. With an empty grid the index
        ' NumeroCampioni - 1 is -1 and the read throws, so at least one row is required.
        Variabili.PrimoCampione.DateLog = DataGridView1.Item(1, 0).Value
        Variabili.UltimoCampione.DateLog = DataGridView1.Item(1, NumeroCampioni - 1).Value
        ' For environmental data (tipo = 0), statistic indexes 0 to 9 follow grid columns 2 to 11
        ' as written by InserimentoDati, so Tw is 0 and WCI is 9. The statistics of later columns,
        ' such as PMV and PPD, stay only in the shared arrays and DataGridView3.
        If tipo = 0 Then
            Variabili.Misura(0).Tw.avg = Variabili.ValoreMedioAmbiente(0).Value
            ' Misura(0) also holds the first sample, so its qual fields take the mean's Tipo only
            ' when the column is valid. Nothing compares equal to "" in Visual Basic, so a valid
            ' column leaves sample 0 valid, and an "ERR." column keeps sample 0's own qual.
            If Variabili.ValoreMedioAmbiente(0).Tipo Is Nothing Then Variabili.Misura(0).Tw.qual = Variabili.ValoreMedioAmbiente(0).Tipo
            Variabili.Misura(0).Tg.avg = Variabili.ValoreMedioAmbiente(1).Value
            If Variabili.ValoreMedioAmbiente(1).Tipo Is Nothing Then Variabili.Misura(0).Tg.qual = Variabili.ValoreMedioAmbiente(1).Tipo
            Variabili.Misura(0).Ta.avg = Variabili.ValoreMedioAmbiente(2).Value
            If Variabili.ValoreMedioAmbiente(2).Tipo Is Nothing Then Variabili.Misura(0).Ta.qual = Variabili.ValoreMedioAmbiente(2).Tipo
            Variabili.Misura(0).Pr.avg = Variabili.ValoreMedioAmbiente(3).Value
            If Variabili.ValoreMedioAmbiente(3).Tipo Is Nothing Then Variabili.Misura(0).Pr.qual = Variabili.ValoreMedioAmbiente(3).Tipo
            Variabili.Misura(0).RH.avg = Variabili.ValoreMedioAmbiente(4).Value
            If Variabili.ValoreMedioAmbiente(4).Tipo Is Nothing Then Variabili.Misura(0).RH.qual = Variabili.ValoreMedioAmbiente(4).Tipo
            Variabili.Misura(0).Va.avg = Variabili.ValoreMedioAmbiente(5).Value
            If Variabili.ValoreMedioAmbiente(5).Tipo Is Nothing Then Variabili.Misura(0).Va.qual = Variabili.ValoreMedioAmbiente(5).Tipo
            Variabili.Misura(0).Tr.avg = Variabili.ValoreMedioAmbiente(6).Value
            If Variabili.ValoreMedioAmbiente(6).Tipo Is Nothing Then Variabili.Misura(0).Tr.qual = Variabili.ValoreMedioAmbiente(6).Tipo
            Variabili.Misura(0).WBGTi.avg = Variabili.ValoreMedioAmbiente(7).Value
            If Variabili.ValoreMedioAmbiente(7).Tipo Is Nothing Then Variabili.Misura(0).WBGTi.qual = Variabili.ValoreMedioAmbiente(7).Tipo
            Variabili.Misura(0).WBGTo.avg = Variabili.ValoreMedioAmbiente(8).Value
            If Variabili.ValoreMedioAmbiente(8).Tipo Is Nothing Then Variabili.Misura(0).WBGTo.qual = Variabili.ValoreMedioAmbiente(8).Tipo
            Variabili.Misura(0).WCI.avg = Variabili.ValoreMedioAmbiente(9).Value
            If Variabili.ValoreMedioAmbiente(9).Tipo Is Nothing Then Variabili.Misura(0).WCI.qual = Variabili.ValoreMedioAmbiente(9).Tipo
            ' Max, min and deviation are copied without looking at Tipo, so for a column marked
            ' ERR. these fields receive whatever the passes had reached when they stopped.
            Variabili.Misura(0).Tw.max = Variabili.ValoreMaxAmbiente(0).Value
            Variabili.Misura(0).Tg.max = Variabili.ValoreMaxAmbiente(1).Value
            Variabili.Misura(0).Ta.max = Variabili.ValoreMaxAmbiente(2).Value
            Variabili.Misura(0).Pr.max = Variabili.ValoreMaxAmbiente(3).Value
            Variabili.Misura(0).RH.max = Variabili.ValoreMaxAmbiente(4).Value
            Variabili.Misura(0).Va.max = Variabili.ValoreMaxAmbiente(5).Value
            Variabili.Misura(0).Tr.max = Variabili.ValoreMaxAmbiente(6).Value
            Variabili.Misura(0).WBGTi.max = Variabili.ValoreMaxAmbiente(7).Value
            Variabili.Misura(0).WBGTo.max = Variabili.ValoreMaxAmbiente(8).Value
            Variabili.Misura(0).WCI.max = Variabili.ValoreMaxAmbiente(9).Value
            Variabili.Misura(0).Tw.min = Variabili.ValoreMinAmbiente(0).Value
            Variabili.Misura(0).Tg.min = Variabili.ValoreMinAmbiente(1).Value
            Variabili.Misura(0).Ta.min = Variabili.ValoreMinAmbiente(2).Value
            Variabili.Misura(0).Pr.min = Variabili.ValoreMinAmbiente(3).Value
            Variabili.Misura(0).RH.min = Variabili.ValoreMinAmbiente(4).Value
            Variabili.Misura(0).Va.min = Variabili.ValoreMinAmbiente(5).Value
            Variabili.Misura(0).Tr.min = Variabili.ValoreMinAmbiente(6).Value
            Variabili.Misura(0).WBGTi.min = Variabili.ValoreMinAmbiente(7).Value
            Variabili.Misura(0).WBGTo.min = Variabili.ValoreMinAmbiente(8).Value
            Variabili.Misura(0).WCI.min = Variabili.ValoreMinAmbiente(9).Value
            Variabili.Misura(0).Tw.dev = Variabili.ValoreDvStAmbiente(0).Value
            Variabili.Misura(0).Tg.dev = Variabili.ValoreDvStAmbiente(1).Value
            Variabili.Misura(0).Ta.dev = Variabili.ValoreDvStAmbiente(2).Value
            Variabili.Misura(0).Pr.dev = Variabili.ValoreDvStAmbiente(3).Value
            Variabili.Misura(0).RH.dev = Variabili.ValoreDvStAmbiente(4).Value
            Variabili.Misura(0).Va.dev = Variabili.ValoreDvStAmbiente(5).Value
            Variabili.Misura(0).Tr.dev = Variabili.ValoreDvStAmbiente(6).Value
            Variabili.Misura(0).WBGTi.dev = Variabili.ValoreDvStAmbiente(7).Value
            Variabili.Misura(0).WBGTo.dev = Variabili.ValoreDvStAmbiente(8).Value
            Variabili.Misura(0).WCI.dev = Variabili.ValoreDvStAmbiente(9).Value
        End If
        ' For discomfort data (tipo = 1), only the first seven statistics are used, mapped in
        ' order to Th, Tb, Tn, Tk, Tf, Tp and Dt. Unlike tipo = 0, qual is always taken from the
        ' mean's Tipo, so a clean column sets it to Nothing and an ERR. column sets it to the ERR.
        ' text. Any other tipo value updates only the grid and the shared arrays.
        If tipo = 1 Then
            Variabili.MisDiscomfort(0).Th.avg = Variabili.ValoreMedioAmbiente(0).Value
            Variabili.MisDiscomfort(0).Th.qual = Variabili.ValoreMedioAmbiente(0).Tipo
            Variabili.MisDiscomfort(0).Tb.avg = Variabili.ValoreMedioAmbiente(1).Value
            Variabili.MisDiscomfort(0).Tb.qual = Variabili.ValoreMedioAmbiente(1).Tipo
            Variabili.MisDiscomfort(0).Tn.avg = Variabili.ValoreMedioAmbiente(2).Value
            Variabili.MisDiscomfort(0).Tn.qual = Variabili.ValoreMedioAmbiente(2).Tipo
            Variabili.MisDiscomfort(0).Tk.avg = Variabili.ValoreMedioAmbiente(3).Value
            Variabili.MisDiscomfort(0).Tk.qual = Variabili.ValoreMedioAmbiente(3).Tipo
            Variabili.MisDiscomfort(0).Tf.avg = Variabili.ValoreMedioAmbiente(4).Value
            Variabili.MisDiscomfort(0).Tf.qual = Variabili.ValoreMedioAmbiente(4).Tipo
            Variabili.MisDiscomfort(0).Tp.avg = Variabili.ValoreMedioAmbiente(5).Value
            Variabili.MisDiscomfort(0).Tp.qual = Variabili.ValoreMedioAmbiente(5).Tipo
            Variabili.MisDiscomfort(0).Dt.avg = Variabili.ValoreMedioAmbiente(6).Value
            Variabili.MisDiscomfort(0).Dt.qual = Variabili.ValoreMedioAmbiente(6).Tipo
            Variabili.MisDiscomfort(0).Th.max = Variabili.ValoreMaxAmbiente(0).Value
            Variabili.MisDiscomfort(0).Tb.max = Variabili.ValoreMaxAmbiente(1).Value
            Variabili.MisDiscomfort(0).Tn.max = Variabili.ValoreMaxAmbiente(2).Value
            Variabili.MisDiscomfort(0).Tk.max = Variabili.ValoreMaxAmbiente(3).Value
            Variabili.MisDiscomfort(0).Tf.max = Variabili.ValoreMaxAmbiente(4).Value
            Variabili.MisDiscomfort(0).Tp.max = Variabili.ValoreMaxAmbiente(5).Value
            Variabili.MisDiscomfort(0).Dt.max = Variabili.ValoreMaxAmbiente(6).Value
            Variabili.MisDiscomfort(0).Th.min = Variabili.ValoreMinAmbiente(0).Value
            Variabili.MisDiscomfort(0).Tb.min = Variabili.ValoreMinAmbiente(1).Value
            Variabili.MisDiscomfort(0).Tn.min = Variabili.ValoreMinAmbiente(2).Value
            Variabili.MisDiscomfort(0).Tk.min = Variabili.ValoreMinAmbiente(3).Value
            Variabili.MisDiscomfort(0).Tf.min = Variabili.ValoreMinAmbiente(4).Value
            Variabili.MisDiscomfort(0).Tp.min = Variabili.ValoreMinAmbiente(5).Value
            Variabili.MisDiscomfort(0).Dt.min = Variabili.ValoreMinAmbiente(6).Value
            Variabili.MisDiscomfort(0).Th.dev = Variabili.ValoreDvStAmbiente(0).Value
            Variabili.MisDiscomfort(0).Tb.dev = Variabili.ValoreDvStAmbiente(1).Value
            Variabili.MisDiscomfort(0).Tn.dev = Variabili.ValoreDvStAmbiente(2).Value
            Variabili.MisDiscomfort(0).Tk.dev = Variabili.ValoreDvStAmbiente(3).Value
            Variabili.MisDiscomfort(0).Tf.dev = Variabili.ValoreDvStAmbiente(4).Value
            Variabili.MisDiscomfort(0).Tp.dev = Variabili.ValoreDvStAmbiente(5).Value
            Variabili.MisDiscomfort(0).Dt.dev = Variabili.ValoreDvStAmbiente(6).Value
        End If

    End Sub
#End Region
End Class
