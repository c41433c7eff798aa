' Computes maximum, minimum, mean and population standard deviation for each data column of
' DataGridView1, then shows them in DataGridView3 and stores them in form-level variables. A first
' pass seeds each column's extremes with a real sample. A second pass sums the values and updates
' the extremes, and a third pass builds the deviation from the rounded mean. Any cell that fails
' numeric conversion marks that column's results as "ERR.".
Imports ZedGraph
Imports System.Drawing.Drawing2D

Partial Public Class FormAnalisiDati
    Inherits System.Windows.Forms.Form

#Region "Routine della form"


    ''' <summary>
    ''' Expects at least one row in DataGridView1, because the last step reads column 1 of row 0 and
    ''' of row NumeroRighe - 1.
    ''' </summary>
    Private Sub InserimentoStatisticaC2()


        Dim Colonna, Righe As Integer

        Dim NumeroColonne As Integer
        ' The first two grid columns are skipped, so data column k is read from grid column k + 2.
        NumeroColonne = Me.DataGridView1.ColumnCount - 2

        Dim NumeroRighe As Integer
        NumeroRighe = DataGridView1.RowCount

        ' A Tipo left as Nothing means Value is valid; "ERR." replaces the number when shown.
        Dim Media(NumeroColonne) As tipomis
        Dim Max(NumeroColonne) As tipomis
        Dim Min(NumeroColonne) As tipomis
        Dim StDv(NumeroColonne) As tipomis
        Dim [field](NumeroRighe) As tipomis

        ' Seeding from a real sample avoids starting at 0, which would wrongly win in an
        ' all-positive or all-negative column; cells that fail to convert are skipped, and Exit
        ' For stops at the first one that converts.
        For Colonna = 0 To NumeroColonne - 1

            Media(Colonna).Value = 0
            StDv(Colonna).Value = 0
            Max(Colonna).Tipo = Nothing
            Min(Colonna).Tipo = Nothing
            Media(Colonna).Tipo = Nothing
            StDv(Colonna).Tipo = Nothing

            For Righe = 0 To NumeroRighe - 1
                Try

                    [field](Righe).Value = CDbl(DataGridView1.Item(Colonna + 2, Righe).Value)

                    'per prima cosa controllo che non sia presente un dato vuoto 
                    'nella colonnma. Se è così smetto di calcolare la statistica


                    Max(Colonna).Value = CDbl(DataGridView1.Item(Colonna + 2, Righe).Value)
                    Min(Colonna).Value = CDbl(DataGridView1.Item(Colonna + 2, Righe).Value)

                    Exit For

                Catch ex As Exception

                End Try

            Next

        Next

        For Colonna = 0 To NumeroColonne - 1
            For Righe = 0 To NumeroRighe - 1

                ' One failing cell marks all four statistics of the column as "ERR.", but the
                ' remaining rows are still scanned.
                Try

                    [field](Righe).Value = CDbl(DataGridView1.Item(Colonna + 2, Righe).Value)
                    Media(Colonna).Value = Media(Colonna).Value + [field](Righe).Value
                    If Max(Colonna).Value < [field](Righe).Value Then
                        Max(Colonna).Value = ([field](Righe).Value)
                    End If
                    If Min(Colonna).Value > [field](Righe).Value Then
                        Min(Colonna).Value = ([field](Righe).Value)
                    End If
                    DataGridView1.Rows(Righe).DefaultCellStyle.BackColor = Color.White

                Catch ex As Exception

                    Media(Colonna).Tipo = "ERR."
                    Max(Colonna).Tipo = "ERR."
                    Min(Colonna).Tipo = "ERR."
                    StDv(Colonna).Tipo = "ERR."


                End Try


            Next

            'se non ci sono campioni non validi calcolo la media
            If Media(Colonna).Tipo Is Nothing Then
                ' Divides by the full row count and rounds to two decimals with CInt, which rounds
                ' half to even: 3, 4, 8 give 15 / 3 = 5, then 500, then 5; 2.345 gives 234.5, then
                ' 234, then 2.34.
                Media(Colonna).Value = Media(Colonna).Value / NumeroRighe
                Media(Colonna).Value = CInt(Media(Colonna).Value * 100)
                Media(Colonna).Value = Media(Colonna).Value / 100
            End If


        Next

        'inserzione della media
        If StDv(Colonna).Tipo Is Nothing Then

            For Colonna = 0 To NumeroColonne - 1

                Try

                    For Righe = 0 To NumeroRighe - 1

                        [field](Righe).Value = CDbl(DataGridView1.Item(Colonna + 2, Righe).Value)
                        ' Deviations are measured from the two-decimal mean, not the exact one.
                        StDv(Colonna).Value = StDv(Colonna).Value + (([field](Righe).Value - Media(Colonna).Value) ^ 2)

                    Next

                    'inserzione della deviazione standard
                    StDv(Colonna).Value = Math.Sqrt(StDv(Colonna).Value / NumeroRighe)
                    ' Population deviation rounded to four decimals: for 3, 4, 8, the squares 4,
                    ' 1, 9 sum to 14, 14 / 3 ≈ 4.6667, and its square root ≈ 2.16025 becomes
                    ' 2.1602.
                    StDv(Colonna).Value = CInt(StDv(Colonna).Value * 10000)
                    StDv(Colonna).Value = StDv(Colonna).Value / 10000

                Catch ex As Exception

                    ' A column with a bad cell fails again here, so its deviation shows "ERR."
                    ' too.
                    StDv(Colonna).Tipo = "ERR."

                End Try

            Next

        End If

        'visualizza i risultati nella tabella grafica
        For Colonna = 0 To NumeroColonne - 1

            ' DataGridView3 rows 0 to 3 hold max, min, mean and deviation, and its column 0 is
            ' left untouched.
            If Max(Colonna).Tipo Is Nothing Then
                DataGridView3.Item(Colonna + 1, 0).Value = Max(Colonna).Value
            Else

                DataGridView3.Item(Colonna + 1, 0).Value = Max(Colonna).Tipo
            End If

            If Min(Colonna).Tipo Is Nothing Then
                DataGridView3.Item(Colonna + 1, 1).Value = Min(Colonna).Value
            Else

                DataGridView3.Item(Colonna + 1, 1).Value = Min(Colonna).Tipo
            End If

            If Media(Colonna).Tipo Is Nothing Then
                DataGridView3.Item(Colonna + 1, 2).Value = Media(Colonna).Value
            Else

                DataGridView3.Item(Colonna + 1, 2).Value = Media(Colonna).Tipo
            End If

            If StDv(Colonna).Tipo Is Nothing Then
                DataGridView3.Item(Colonna + 1, 3).Value = StDv(Colonna).Value
            Else

                DataGridView3.Item(Colonna + 1, 3).Value = StDv(Colonna).Tipo
            End If

        Next

        'aggiorno le variabili dgi ambiente
        For Colonna = 0 To NumeroColonne - 1
            ValoreMedioAmbiente(Colonna) = Media(Colonna)
            ValoreMaxAmbiente(Colonna) = Max(Colonna)
            ValoreMinAmbiente(Colonna) = Min(Colonna)
            ValoreDvStAmbiente(Colonna) = StDv(Colonna)


        Next

        'variabili di ambiente per la statistica
        NumeroGrandezze = NumeroColonne
        ' Column 1 of the first and last rows records the span the statistics cover.
        PrimoCampione.DateLog = CStr(DataGridView1.Item(1, 0).Value)
        UltimoCampione.DateLog = CStr(DataGridView1.Item(1, NumeroRighe - 1).Value)

    End Sub

#End Region

End Class
