' Fills the analysis form's main grid with logged samples from channel 1 or channel 2 and derives
' per-column statistics from it. Each data routine reads the CSV kept with the data, replaces its
' header row, grows DataGridView1 to one row per sample and writes each sample's fields, showing
' the measured value on white or the field's qual text on yellow. The channel 2 routine also shows
' CO and, when every input it needs has an empty qual, PMV and PPD obtained from ModulePMV.
' InserimentoStatisticaC1 reads its numbers back out of DataGridView1, so a data routine must fill
' the grid first; it writes max, min, mean and standard deviation into DataGridView3 and copies
' them into the Variabili arrays.
Imports ZedGraph
Imports System.Math
Imports System.IO
Imports System.Text
Imports System.Environment

Partial Public Class FormAnalisiDati
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the channel 1 samples held in MisuraC1 into DataGridView1: column 0 is a 1-based
    ''' counter, column 1 the date, and columns 2 to 11 hold Lx_1, Lx_2, Ta, Trh, RH, Va, Fl, Tv,
    ''' CO2 and Tr in that order.
    ''' </summary>
    Private Sub InserimentoDatiC1()
        Dim CAMP As Integer = 0
        Dim Contenuto() As String ' Dati utili per la registrazione su File txt

        '======================================================================================
        ' Analisi dataLog CANALE 1
        '======================================================================================
        ' Lettura file e inserimento alla tabella
        Contenuto = File.ReadAllLines(DirectFiles & "\dati.csv", System.Text.Encoding.UTF8)
        If ScrittePMV = True Then
            Contenuto(0) = "Counter;Date;Lx_1;Lx_2;Tg;Ta;RH;Va;Flux;Tva;CO2;Tr"
        Else
            Contenuto(0) = "Counter;Date;Lx_1;Lx_2;Ta;Trh;RH;Va;Flux;Tva;CO2;Tr"
        End If

        ' The grid is expected to already hold one row, so adding NumeroCampioni - 1 gives exactly
        ' one row per sample; for example 5 samples add 4 rows, indexed 0 to 4. With one sample
        ' nothing is added.
        If NumeroCampioni > 1 Then
            DataGridView1.Rows.Add(NumeroCampioni - 1)
        End If
        For CAMP = 0 To NumeroCampioni - 1

            'Visualizzo a video tutte le misure lette per il primo canale
            DataGridView1.Item(0, CAMP).Value = CAMP + 1
            DataGridView1.Item(1, CAMP).Value = MisuraC1(CAMP).DateLog
            ' The date cell is tested through late binding on the cell value, and the "Date="
            ' prefix is removed only when the logged text carries it.
            If DataGridView1.Item(1, CAMP).Value.Contains("Date=") Then
                DataGridView1.Item(1, CAMP).Value = DataGridView1.Item(1, CAMP).Value.Replace("Date=", "")
            End If
            ' Every field follows the same rule: an empty qual means the measurement is usable and
            ' meas is shown on white, while any qual text replaces the number and turns the cell
            ' yellow so it stands out.
            If MisuraC1(CAMP).Lx_1.qual = "" Then
                DataGridView1.Item(2, CAMP).Value = MisuraC1(CAMP).Lx_1.meas
                DataGridView1.Item(2, CAMP).Style.BackColor = Color.White
            Else
                DataGridView1.Item(2, CAMP).Value = Convert.ToString(MisuraC1(CAMP).Lx_1.qual)
                DataGridView1.Item(2, CAMP).Style.BackColor = Color.Yellow
            End If
            If MisuraC1(CAMP).Lx_2.qual = "" Then
                DataGridView1.Item(3, CAMP).Value = MisuraC1(CAMP).Lx_2.meas
                DataGridView1.Item(3, CAMP).Style.BackColor = Color.White
            Else
                DataGridView1.Item(3, CAMP).Value = Convert.ToString(MisuraC1(CAMP).Lx_2.qual)
                DataGridView1.Item(3, CAMP).Style.BackColor = Color.Yellow
            End If
            If MisuraC1(CAMP).Ta.qual = "" Then
                DataGridView1.Item(4, CAMP).Value = MisuraC1(CAMP).Ta.meas
                DataGridView1.Item(4, CAMP).Style.BackColor = Color.White
            Else
                DataGridView1.Item(4, CAMP).Value = Convert.ToString(MisuraC1(CAMP).Ta.qual)
                DataGridView1.Item(4, CAMP).Style.BackColor = Color.Yellow
            End If
            If MisuraC1(CAMP).Trh.qual = "" Then
                DataGridView1.Item(5, CAMP).Value = MisuraC1(CAMP).Trh.meas
                DataGridView1.Item(5, CAMP).Style.BackColor = Color.White
            Else
                DataGridView1.Item(5, CAMP).Value = Convert.ToString(MisuraC1(CAMP).Trh.qual)
                DataGridView1.Item(5, CAMP).Style.BackColor = Color.Yellow
            End If
            If MisuraC1(CAMP).RH.qual = "" Then
                DataGridView1.Item(6, CAMP).Value = MisuraC1(CAMP).RH.meas
                DataGridView1.Item(6, CAMP).Style.BackColor = Color.White
            Else
                DataGridView1.Item(6, CAMP).Value = Convert.ToString(MisuraC1(CAMP).RH.qual)
                DataGridView1.Item(6, CAMP).Style.BackColor = Color.Yellow
            End If
            If MisuraC1(CAMP).Va.qual = "" Then
                DataGridView1.Item(7, CAMP).Value = MisuraC1(CAMP).Va.meas
                DataGridView1.Item(7, CAMP).Style.BackColor = Color.White
            Else
                DataGridView1.Item(7, CAMP).Value = Convert.ToString(MisuraC1(CAMP).Va.qual)
                DataGridView1.Item(7, CAMP).Style.BackColor = Color.Yellow
            End If
            If MisuraC1(CAMP).Fl.qual = "" Then
                DataGridView1.Item(8, CAMP).Value = MisuraC1(CAMP).Fl.meas
                DataGridView1.Item(8, CAMP).Style.BackColor = Color.White
            Else
                DataGridView1.Item(8, CAMP).Value = Convert.ToString(MisuraC1(CAMP).Fl.qual)
                DataGridView1.Item(8, CAMP).Style.BackColor = Color.Yellow
            End If
            If MisuraC1(CAMP).Tv.qual = "" Then
                DataGridView1.Item(9, CAMP).Value = MisuraC1(CAMP).Tv.meas
                DataGridView1.Item(9, CAMP).Style.BackColor = Color.White
            Else
                DataGridView1.Item(9, CAMP).Value = Convert.ToString(MisuraC1(CAMP).Tv.qual)
                DataGridView1.Item(9, CAMP).Style.BackColor = Color.Yellow
            End If
            If MisuraC1(CAMP).CO2.qual = "" Then
                DataGridView1.Item(10, CAMP).Value = MisuraC1(CAMP).CO2.meas
                DataGridView1.Item(10, CAMP).Style.BackColor = Color.White
            Else
                DataGridView1.Item(10, CAMP).Value = Convert.ToString(MisuraC1(CAMP).CO2.qual)
                DataGridView1.Item(10, CAMP).Style.BackColor = Color.Yellow
            End If
            If MisuraC1(CAMP).Tr.qual = "" Then
                DataGridView1.Item(11, CAMP).Value = MisuraC1(CAMP).Tr.meas
                DataGridView1.Item(11, CAMP).Style.BackColor = Color.White
                ' Only the Tr field is appended to the file line CAMP + 1, as its value or its
                ' qual text; the file must therefore hold at least NumeroCampioni + 1 lines, or
                ' the index raises an exception.
                Contenuto(CAMP + 1) &= ";" & MisuraC1(CAMP).Tr.meas.ToString
            Else
                DataGridView1.Item(11, CAMP).Value = Convert.ToString(MisuraC1(CAMP).Tr.qual)
                DataGridView1.Item(11, CAMP).Style.BackColor = Color.Yellow
                Contenuto(CAMP + 1) &= ";" & MisuraC1(CAMP).Tr.qual
            End If

        Next

    End Sub

    ''' <summary>
    ''' Computes max, min, mean and standard deviation for every grid column after the counter and
    ''' date, reading the values straight from the DataGridView1 cells, and marks a column "ERR."
    ''' when any of its cells cannot be used as a number.
    ''' </summary>
    Private Sub InserimentoStatisticaC1()
        Dim ncol, c As Integer ' n  colonne e C valori colonne
        Dim nriga, r As Integer ' n  righe e R valori riga 

        ' The first two grid columns are skipped, so statistics index c always refers to grid
        ' column c + 2 and, later, to DataGridView3 column c + 1.
        ncol = DataGridView1.ColumnCount - 2
        nriga = DataGridView1.RowCount

        '*** Creo i valori nn può contenere variabili
        Dim ValoreMedioAmbiente(ncol) As tipomis
        ' Arrays are declared with upper bound ncol, giving ncol + 1 elements; the loops below
        ' only use indexes 0 to ncol - 1.
        Dim ValoreMaxAmbiente(ncol) As tipomis
        Dim ValoreMinAmbiente(ncol) As tipomis
        Dim ValoreDvStAmbiente(ncol) As tipomis
        Dim Valore(nriga) As tipomis

        ' First pass: clears the accumulators and error marks of each column, then seeds max and
        ' min with the first row whose cell can be assigned without an exception.
        For c = 0 To ncol - 1
            ValoreMedioAmbiente(c).Value = 0
            ValoreDvStAmbiente(c).Value = 0
            ValoreMaxAmbiente(c).Tipo = Nothing
            ValoreMinAmbiente(c).Tipo = Nothing
            ValoreMedioAmbiente(c).Tipo = Nothing           ' Annullo il valore presente nel controllo segnalante le eccezioni
            ValoreDvStAmbiente(c).Tipo = Nothing            ' Annullo il valore presente nel controllo segnalante le eccezioni

            For r = 0 To nriga - 1
                Try
                    Valore(r).Value = DataGridView1.Item(c + 2, r).Value
                    ValoreMaxAmbiente(c).Value = DataGridView1.Item(c + 2, r).Value
                    ValoreMinAmbiente(c).Value = DataGridView1.Item(c + 2, r).Value
                    ' Exit For stops at the first usable row; a cell that throws, such as one
                    ' holding qual text, is skipped by the empty Catch and the next row is tried.
                    Exit For
                Catch ex As Exception
                End Try
            Next
        Next


        '*** Calcolo il valore medio 
        For c = 0 To ncol - 1
            ' Second pass: sums every row and updates max and min. The assignment from the cell is
            ' the step that throws for an unusable cell, so sum, max and min are never updated
            ' with it.
            For r = 0 To nriga - 1
                Try
                    Valore(r).Value = DataGridView1.Item(c + 2, r).Value
                    ValoreMedioAmbiente(c).Value += Valore(r).Value
                    If ValoreMaxAmbiente(c).Value < Valore(r).Value Then ValoreMaxAmbiente(c).Value = Valore(r).Value 'Esegue i controlli sul valore massimo
                    If ValoreMinAmbiente(c).Value > Valore(r).Value Then ValoreMinAmbiente(c).Value = Valore(r).Value 'Esegue i controlli sul valore minimo
                    ' Only rows whose cell was read without an exception get a white default
                    ' style.
                    DataGridView1.Rows.Item(r).DefaultCellStyle.BackColor = Color.White 'Cambia colore alle particolari righe in fase di analisi dati
                Catch ex As Exception
                    ' A single failing cell marks all four statistics of the column; later rows
                    ' are still read, but the marks stay and the text "ERR." is what appears in
                    ' the table.
                    ValoreMedioAmbiente(c).Tipo = "ERR."              ' Cambio il valore alla string immettendo un messaggio d'errore
                    ValoreMaxAmbiente(c).Tipo = "ERR."                ' Cambio il valore alla string immettendo un messaggio d'errore
                    ValoreMinAmbiente(c).Tipo = "ERR."                ' Cambio il valore alla string immettendo un messaggio d'errore
                    ValoreDvStAmbiente(c).Tipo = "ERR."               ' Cambio il valore alla string immettendo un messaggio d'errore
                End Try
            Next
            ' The mean is finished only for columns without an error mark, dividing by every row
            ' of the grid and rounding to two decimals with CInt; for example a sum of 64.37 over
            ' 3 rows gives 21.4566…, times 100 is 2145.66…, CInt gives 2146, and the stored mean
            ' is 21.46.
            If ValoreMedioAmbiente(c).Tipo Is Nothing Then
                ValoreMedioAmbiente(c).Value = ValoreMedioAmbiente(c).Value / nriga 'divide il quoziente all'equazione
                'Inserimento degli Arrotondamenti a due cifre decimali
                ValoreMedioAmbiente(c).Value = CInt(ValoreMedioAmbiente(c).Value * 100)
                ValoreMedioAmbiente(c).Value = ValoreMedioAmbiente(c).Value / 100
            End If
        Next

        '*** Calcolo il valore della deviazione standard
        If ValoreDvStAmbiente(c).Tipo Is Nothing Then
            ' Standard deviation per column: squared differences from the mean are summed inside
            ' one Try, so a failing cell stops that column and marks it "ERR.".
            For c = 0 To ncol - 1
                Try
                    For r = 0 To nriga - 1
                        Valore(r).Value = DataGridView1.Item(c + 2, r).Value
                        ' The mean used here is the value already rounded to two decimals above.
                        ValoreDvStAmbiente(c).Value = ValoreDvStAmbiente(c).Value + ((Valore(r).Value - ValoreMedioAmbiente(c).Value) ^ 2)
                    Next
                    ' The sum is divided by nriga, the full row count, before the square root; for
                    ' values 20 and 22 the mean is 21, the squared differences 1 and 1, the sum 2,
                    ' divided by 2 gives 1 and the deviation is 1.
                    ValoreDvStAmbiente(c).Value = Sqrt(ValoreDvStAmbiente(c).Value / nriga)
                    'Inserimento degli Arrotondamenti a quattro cifre decimali
                    ValoreDvStAmbiente(c).Value = CInt(ValoreDvStAmbiente(c).Value * 10000)
                    ValoreDvStAmbiente(c).Value = ValoreDvStAmbiente(c).Value / 10000
                Catch ex As Exception
                    ValoreDvStAmbiente(c).Tipo = "ERR."  ' Cambio il valore alla string immettendo un messaggio d'errore
                End Try
            Next
        End If

        '*** Inserimento valore in Tabella
        For c = 0 To ncol - 1
            ' DataGridView3 receives max in row 0, min in row 1, mean in row 2 and deviation in
            ' row 3; a column with an error mark shows the mark text instead of the number.
            If ValoreMaxAmbiente(c).Tipo Is Nothing Then
                DataGridView3.Item(c + 1, 0).Value = ValoreMaxAmbiente(c).Value
            Else
                DataGridView3.Item(c + 1, 0).Value = ValoreMaxAmbiente(c).Tipo
            End If
            If ValoreMinAmbiente(c).Tipo Is Nothing Then
                DataGridView3.Item(c + 1, 1).Value = ValoreMinAmbiente(c).Value
            Else
                DataGridView3.Item(c + 1, 1).Value = ValoreMinAmbiente(c).Tipo
            End If
            If ValoreMedioAmbiente(c).Tipo Is Nothing Then
                DataGridView3.Item(c + 1, 2).Value = ValoreMedioAmbiente(c).Value
            Else
                DataGridView3.Item(c + 1, 2).Value = ValoreMedioAmbiente(c).Tipo
            End If
            If ValoreDvStAmbiente(c).Tipo Is Nothing Then
                DataGridView3.Item(c + 1, 3).Value = ValoreDvStAmbiente(c).Value
            Else
                DataGridView3.Item(c + 1, 3).Value = ValoreDvStAmbiente(c).Tipo
            End If
        Next

        For c = 0 To ncol - 1
            ' The results are copied element by element into the Variabili arrays, including their
            ' error marks, for use outside this method.
            Variabili.ValoreMedioAmbiente(c) = ValoreMedioAmbiente(c)
            Variabili.ValoreMaxAmbiente(c) = ValoreMaxAmbiente(c)
            Variabili.ValoreMinAmbiente(c) = ValoreMinAmbiente(c)
            Variabili.ValoreDvStAmbiente(c) = ValoreDvStAmbiente(c)
        Next

        ' NumeroGrandezze records how many statistics columns were filled.
        NumeroGrandezze = ncol

        ' The first and last grid rows give the date span; the grid must hold at least one row,
        ' since nriga - 1 is used as an index.
        PrimoCampione.DateLog = DataGridView1.Item(1, 0).Value
        UltimoCampione.DateLog = DataGridView1.Item(1, nriga - 1).Value

    End Sub

    ''' <summary>
    ''' Same filling as the channel 1 routine, reading MisuraC2, plus CO in column 12 and PMV and
    ''' PPD in columns 13 and 14.
    ''' </summary>
    Private Sub InserimentoDatiC2()
        Dim CAMP As Integer = 0
        Dim Contenuto() As String ' Dati utili per la registrazione su File txt

        '======================================================================================
        ' Analisi dataLog CANALE 2
        '======================================================================================
        Contenuto = File.ReadAllLines(DirectFiles & "\dati.csv", System.Text.Encoding.UTF8)
        If ScrittePMV = True Then
            ' The channel 2 header adds CO and, when ScrittePMV is set, PMV and PPD as well.
            Contenuto(0) = "Counter;Date;Lx_1;Lx_2;Tg;Ta;RH;Va;Flux;Tva;CO2;Tr;CO;PMV;PPD"
        Else
            Contenuto(0) = "Counter;Date;Lx_1;Lx_2;Ta;Trh;RH;Va;Flux;Tva;CO2;Tr;CO"
        End If

        If NumeroCampioni > 1 Then
            DataGridView1.Rows.Add(NumeroCampioni - 1)
        End If
        For CAMP = 0 To NumeroCampioni - 1

            'Visualizzo a video tutte le misure lette per il secondo canale
            DataGridView1.Item(0, CAMP).Value = CAMP + 1
            DataGridView1.Item(1, CAMP).Value = MisuraC2(CAMP).DateLog
            If DataGridView1.Item(1, CAMP).Value.Contains("Date=") Then
                DataGridView1.Item(1, CAMP).Value = DataGridView1.Item(1, CAMP).Value.Replace("Date=", "")
            End If
            If MisuraC2(CAMP).Lx_1.qual = "" Then
                DataGridView1.Item(2, CAMP).Value = MisuraC2(CAMP).Lx_1.meas
                DataGridView1.Item(2, CAMP).Style.BackColor = Color.White
            Else
                DataGridView1.Item(2, CAMP).Value = Convert.ToString(MisuraC2(CAMP).Lx_1.qual)
                DataGridView1.Item(2, CAMP).Style.BackColor = Color.Yellow
            End If
            If MisuraC2(CAMP).Lx_2.qual = "" Then
                DataGridView1.Item(3, CAMP).Value = MisuraC2(CAMP).Lx_2.meas
                DataGridView1.Item(3, CAMP).Style.BackColor = Color.White
            Else
                DataGridView1.Item(3, CAMP).Value = Convert.ToString(MisuraC2(CAMP).Lx_2.qual)
                DataGridView1.Item(3, CAMP).Style.BackColor = Color.Yellow
            End If
            If MisuraC2(CAMP).Ta.qual = "" Then
                DataGridView1.Item(4, CAMP).Value = MisuraC2(CAMP).Ta.meas
                DataGridView1.Item(4, CAMP).Style.BackColor = Color.White
            Else
                DataGridView1.Item(4, CAMP).Value = Convert.ToString(MisuraC2(CAMP).Ta.qual)
                DataGridView1.Item(4, CAMP).Style.BackColor = Color.Yellow
            End If
            If MisuraC2(CAMP).Trh.qual = "" Then
                DataGridView1.Item(5, CAMP).Value = MisuraC2(CAMP).Trh.meas
                DataGridView1.Item(5, CAMP).Style.BackColor = Color.White
            Else
                DataGridView1.Item(5, CAMP).Value = Convert.ToString(MisuraC2(CAMP).Trh.qual)
                DataGridView1.Item(5, CAMP).Style.BackColor = Color.Yellow
            End If
            If MisuraC2(CAMP).RH.qual = "" Then
                DataGridView1.Item(6, CAMP).Value = MisuraC2(CAMP).RH.meas
                DataGridView1.Item(6, CAMP).Style.BackColor = Color.White
            Else
                DataGridView1.Item(6, CAMP).Value = Convert.ToString(MisuraC2(CAMP).RH.qual)
                DataGridView1.Item(6, CAMP).Style.BackColor = Color.Yellow
            End If
            If MisuraC2(CAMP).Va.qual = "" Then
                DataGridView1.Item(7, CAMP).Value = MisuraC2(CAMP).Va.meas
                DataGridView1.Item(7, CAMP).Style.BackColor = Color.White
            Else
                DataGridView1.Item(7, CAMP).Value = Convert.ToString(MisuraC2(CAMP).Va.qual)
                DataGridView1.Item(7, CAMP).Style.BackColor = Color.Yellow
            End If
            If MisuraC2(CAMP).Fl.qual = "" Then
                DataGridView1.Item(8, CAMP).Value = MisuraC2(CAMP).Fl.meas
                DataGridView1.Item(8, CAMP).Style.BackColor = Color.White
            Else
                DataGridView1.Item(8, CAMP).Value = Convert.ToString(MisuraC2(CAMP).Fl.qual)
                DataGridView1.Item(8, CAMP).Style.BackColor = Color.Yellow
            End If
            If MisuraC2(CAMP).Tv.qual = "" Then
                DataGridView1.Item(9, CAMP).Value = MisuraC2(CAMP).Tv.meas
                DataGridView1.Item(9, CAMP).Style.BackColor = Color.White
            Else
                DataGridView1.Item(9, CAMP).Value = Convert.ToString(MisuraC2(CAMP).Tv.qual)
                DataGridView1.Item(9, CAMP).Style.BackColor = Color.Yellow
            End If
            If MisuraC2(CAMP).CO2.qual = "" Then
                DataGridView1.Item(10, CAMP).Value = MisuraC2(CAMP).CO2.meas
                DataGridView1.Item(10, CAMP).Style.BackColor = Color.White
            Else
                DataGridView1.Item(10, CAMP).Value = Convert.ToString(MisuraC2(CAMP).CO2.qual)
                DataGridView1.Item(10, CAMP).Style.BackColor = Color.Yellow
            End If
            If MisuraC2(CAMP).Tr.qual = "" Then
                DataGridView1.Item(11, CAMP).Value = MisuraC2(CAMP).Tr.meas
                DataGridView1.Item(11, CAMP).Style.BackColor = Color.White
                Contenuto(CAMP + 1) &= ";" & MisuraC2(CAMP).Tr.meas.ToString
            Else
                DataGridView1.Item(11, CAMP).Value = Convert.ToString(MisuraC2(CAMP).Tr.qual)
                DataGridView1.Item(11, CAMP).Style.BackColor = Color.Yellow
                Contenuto(CAMP + 1) &= ";" & MisuraC2(CAMP).Tr.qual
            End If


            ' CO uses the same rule as the other fields: empty qual shows the measurement,
            ' otherwise the qual text on yellow.
            If MisuraC2(CAMP).CO.qual = "" Then
                DataGridView1.Item(12, CAMP).Value = MisuraC2(CAMP).CO.meas
                DataGridView1.Item(12, CAMP).Style.BackColor = Color.White
            Else
                DataGridView1.Item(12, CAMP).Value = Convert.ToString(MisuraC2(CAMP).CO.qual)
                DataGridView1.Item(12, CAMP).Style.BackColor = Color.Yellow
            End If

            'PMV
            If (MisuraC2(CAMP).RH.qual <> "" OrElse MisuraC2(CAMP).Trh.qual <> "" OrElse MisuraC2(CAMP).Tr.qual <> "" OrElse MisuraC2(CAMP).Va.qual <> "") Then 'E impossibile calcolare il PMV e il PPD
                ' PMV and PPD need RH, Trh, Tr and Va; if any of those four carries qual text,
                ' both columns show "ERR" on yellow and ModulePMV is not called for this sample.
                DataGridView1.Item(13, CAMP).Value = "ERR"
                DataGridView1.Item(13, CAMP).Style.BackColor = Color.Yellow
                DataGridView1.Item(14, CAMP).Value = "ERR"
                DataGridView1.Item(14, CAMP).Style.BackColor = Color.Yellow
            Else 'E possibile calcolare il PMV e il PPD 
                ' Only Principale_PMV is given the four measurements and Icl_clo_tot, EnMet_Wm2
                ' and Rend; no value is returned, and the results are read from PMV and PPD
                ' immediately afterward, so the call must come before those reads for every
                ' sample.
                ModulePMV.Principale_PMV(MisuraC2(CAMP).RH.meas, MisuraC2(CAMP).Trh.meas, MisuraC2(CAMP).Tr.meas, MisuraC2(CAMP).Va.meas, Icl_clo_tot, EnMet_Wm2, Rend)
                ' Both results go through Arrotonda with 2 and are stored as text, unlike the
                ' measurement columns, which receive the raw meas values.
                DataGridView1.Item(13, CAMP).Value = CStr(Arrotonda(PMV, 2))
                DataGridView1.Item(13, CAMP).Style.BackColor = Color.White
                DataGridView1.Item(14, CAMP).Value = CStr(Arrotonda(PPD, 2))
                DataGridView1.Item(14, CAMP).Style.BackColor = Color.White
            End If
        Next

    End Sub

End Class
