' Loads a logged air-quality recording from an XML file into DataGridView1 and labels its columns
' with quantity names and unit strings. It then computes the maximum, minimum, mean and standard
' deviation of every measured column. InserimentoDati_IAQ must run before
' InserimentoStatistica_IAQ, because the statistics read the grid it binds. Results go to
' DataGridView3, to the shared ValoreXxxAmbiente arrays and to MisuraIAQ(0), and the column-1 text
' of the first and last rows goes to PrimoCampione and UltimoCampione. A column holding any cell
' that cannot be converted to Double is reported as "ERR." instead of numbers.
Imports System.Xml
Partial Public Class FormAnalisiDati
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Receives the statistics: rows 0 to 3 hold max, min, mean and standard deviation, and
    ''' measured column Colonna is written at grid column Colonna + 1.
    ''' </summary>
    Public WithEvents DataGridView3 As System.Windows.Forms.DataGridView

    Private Sub InserimentoDati_IAQ()
        Dim MyDataSet As New DataSet
        Dim Filexml As String
        ' Swaps the last three characters of the working file name for "xml", so "prova.txt"
        ' becomes "prova.xml". This assumes a three-letter extension, and a shorter one would cut
        ' into the file name.
        Filexml = FileDiLavoro.Substring(0, FileDiLavoro.Length - 3) + "xml"
        ' ReadSchema applies the schema stored inside the file, so the table layout and column
        ' types come from the XML itself.
        MyDataSet.ReadXml(Filexml, XmlReadMode.ReadSchema)
        DataGridView1.DataSource = MyDataSet
        ' Binds to the table named Record. The headers below are set by position, so that table
        ' must have at least fifteen columns in this order.
        DataGridView1.DataMember = "Record"
        With DataGridView1
            .Columns(0).HeaderText = " n. "
            .Columns(1).HeaderText = StringaTesto(42)
            .Columns(2).HeaderText = "CO2 ( " + UnitMeasCO2 + " )"
            .Columns(3).HeaderText = "CO ( " + UnitMeasCO + " )"
            .Columns(4).HeaderText = "RH ( " + UnitMeasRh + " )"
            .Columns(5).HeaderText = "T1 ( " + UnitMeasTemp + " )"
            .Columns(6).HeaderText = "Patm ( " + UnitMeasPressure + " )"
            .Columns(7).HeaderText = "Va ( " + UnitMeasVelocity + " )"
            .Columns(8).HeaderText = "T2 ( " + UnitMeasTemp + " )"
            .Columns(9).HeaderText = "FVa ( " + UnitMeasFluxVelocity + " )"
            .Columns(10).HeaderText = "DP ( " + UnitMeasDewPoint + " )"
            .Columns(11).HeaderText = "AH ( " + UnitMeasAh + " )"
            .Columns(12).HeaderText = "MR ( " + UnitMeasMr + " )"
            .Columns(13).HeaderText = "Tw ( " + UnitMeasTw + " )"
            .Columns(14).HeaderText = "H ( " + UnitMeasHentalpy + " )"
        End With
    End Sub
    Private Sub InserimentoStatistica_IAQ(ByVal tipo As Integer)
        Dim Riga As Integer
        Dim Colonna As Integer
        Dim NColonne As Integer
        Dim NRighe As Integer
        Dim Media(), Max(), Min(), DvSt(), tempval() As tipomis
        ' The first two grid columns (the " n. " index and the column-1 text) are not
        ' measurements. With fifteen columns this gives NColonne = 13, which matches the thirteen
        ' fixed indexes read at the end.
        NColonne = DataGridView1.ColumnCount - 2
        NRighe = DataGridView1.RowCount
        ' ReDim takes upper bounds, so each array gets one element more than its count, and the
        ' loops only use indexes 0 to N-1.
        ReDim Media(NColonne), Max(NColonne), Min(NColonne), DvSt(NColonne), tempval(NRighe)
        For Colonna = 0 To NColonne - 1
            Media(Colonna).Value = 0
            DvSt(Colonna).Value = 0
            ' Tipo left as Nothing means the value is valid, and any text in it marks the
            ' statistic as failed.
            Max(Colonna).Tipo = Nothing
            Min(Colonna).Tipo = Nothing
            Media(Colonna).Tipo = Nothing
            DvSt(Colonna).Tipo = Nothing
            ' Seeds Max and Min from the first convertible cell so the comparisons start from real
            ' data. For a column 5, 3, 8 the seed is 5; seeding with 0 would give a wrong minimum
            ' of 0 for all-positive data. Exit For leaves only this row loop.
            For Riga = 0 To NRighe - 1
                Try

                    tempval(Riga).Value = CDbl(DataGridView1.Item(Colonna + 2, Riga).Value)
                    Max(Colonna).Value = CDbl(DataGridView1.Item(Colonna + 2, Riga).Value)
                    Min(Colonna).Value = CDbl(DataGridView1.Item(Colonna + 2, Riga).Value)
                    Exit For
                Catch ex As Exception
                End Try
            Next
        Next
        For Colonna = 0 To NColonne - 1
            For Riga = 0 To NRighe - 1
                ' A failed conversion marks all four statistics of the column as "ERR.", but
                ' scanning continues through the remaining rows.
                Try
                    tempval(Riga).Value = CDbl(DataGridView1.Item(Colonna + 2, Riga).Value)
                    Media(Colonna).Value += tempval(Riga).Value
                    If Max(Colonna).Value < tempval(Riga).Value Then Max(Colonna).Value = tempval(Riga).Value
                    If Min(Colonna).Value > tempval(Riga).Value Then Min(Colonna).Value = tempval(Riga).Value
                    ' Runs once per column for each row, resetting the row colour to white
                    ' whenever its cell converts.
                    DataGridView1.Rows(Riga).DefaultCellStyle.BackColor = Color.White
                Catch ex As Exception
                    Media(Colonna).Tipo = "ERR."
                    Max(Colonna).Tipo = "ERR."
                    Min(Colonna).Tipo = "ERR."
                    DvSt(Colonna).Tipo = "ERR."
                End Try
            Next
            If Media(Colonna).Tipo Is Nothing Then
                ' Divides the sum by the row count, then rounds to two decimals: 21.456 becomes
                ' 2145.6, CInt gives 2146, and the result is 21.46. CInt rounds exact halves to
                ' even and throws if the scaled value leaves Integer range, that is, for means
                ' beyond about ±21.47 million.
                Media(Colonna).Value = Media(Colonna).Value / NRighe
                Media(Colonna).Value = CInt(Media(Colonna).Value * 100)
                Media(Colonna).Value = Media(Colonna).Value / 100
            End If
        Next
        If DvSt(Colonna).Tipo Is Nothing Then
            For Colonna = 0 To NColonne - 1
                Try
                    ' Computes a population standard deviation (dividing by NRighe) around the
                    ' already rounded mean. For values 1, 2, 3 the mean is 2, the squared
                    ' deviations sum to 2, and 2/3 gives sqrt 0.81649..., which rounds to four
                    ' decimals as 0.8165.
                    For Riga = 0 To NRighe - 1
                        tempval(Riga).Value = CDbl(DataGridView1.Item(Colonna + 2, Riga).Value)
                        DvSt(Colonna).Value += (tempval(Riga).Value - Media(Colonna).Value) ^ 2
                    Next
                    DvSt(Colonna).Value = Math.Sqrt(DvSt(Colonna).Value / NRighe)
                    DvSt(Colonna).Value = CInt(DvSt(Colonna).Value * 10000)
                    DvSt(Colonna).Value = DvSt(Colonna).Value / 10000
                Catch ex As Exception
                    ' A failed conversion abandons the rest of this column's sum, so the partial
                    ' value is reported only as "ERR.".
                    DvSt(Colonna).Tipo = "ERR."
                End Try
            Next
        End If
        For Colonna = 0 To NColonne - 1
            If Max(Colonna).Tipo Is Nothing Then
                ' DataGridView3 must already have at least four rows and NColonne + 1 columns,
                ' because the cells are addressed directly.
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
            If DvSt(Colonna).Tipo Is Nothing Then
                DataGridView3.Item(Colonna + 1, 3).Value = DvSt(Colonna).Value
            Else
                DataGridView3.Item(Colonna + 1, 3).Value = DvSt(Colonna).Tipo
            End If
        Next
        'LOG 2 KV
        For Colonna = 0 To NColonne - 1
            ' Copies the whole tipomis element, so the "ERR." marker in Tipo travels with each
            ' value into the shared arrays.
            ValoreMedioAmbiente(Colonna) = Media(Colonna)
            ValoreMaxAmbiente(Colonna) = Max(Colonna)
            ValoreMinAmbiente(Colonna) = Min(Colonna)
            ValoreDvStAmbiente(Colonna) = DvSt(Colonna)
        Next
        'FINE LOG 2K
        NumeroGrandezze = NColonne
        ' Needs at least one row, because with zero rows NRighe - 1 would be an invalid index.
        PrimoCampione.DateLog = CStr(DataGridView1.Item(1, 0).Value)
        UltimoCampione.DateLog = CStr(DataGridView1.Item(1, NRighe - 1).Value)
        ' Reads fixed indexes 0 to 12, so at least thirteen measured columns must be present. Each
        ' qual field receives Tipo: Nothing marks a computed value and "ERR." marks a column with
        ' an unconvertible cell.
        MisuraIAQ(0).CO2.avg = ValoreMedioAmbiente(0).Value
        MisuraIAQ(0).CO2.qual = ValoreMedioAmbiente(0).Tipo
        MisuraIAQ(0).CO.avg = ValoreMedioAmbiente(1).Value
        MisuraIAQ(0).CO.qual = ValoreMedioAmbiente(1).Tipo
        MisuraIAQ(0).RH.avg = ValoreMedioAmbiente(2).Value
        MisuraIAQ(0).RH.qual = ValoreMedioAmbiente(2).Tipo
        MisuraIAQ(0).T1.avg = ValoreMedioAmbiente(3).Value
        MisuraIAQ(0).T1.qual = ValoreMedioAmbiente(3).Tipo
        MisuraIAQ(0).Patm.avg = ValoreMedioAmbiente(4).Value
        MisuraIAQ(0).Patm.qual = ValoreMedioAmbiente(4).Tipo
        MisuraIAQ(0).Va.avg = ValoreMedioAmbiente(5).Value
        MisuraIAQ(0).Va.qual = ValoreMedioAmbiente(5).Tipo
        MisuraIAQ(0).T2.avg = ValoreMedioAmbiente(6).Value
        MisuraIAQ(0).T2.qual = ValoreMedioAmbiente(6).Tipo
        MisuraIAQ(0).FVa.avg = ValoreMedioAmbiente(7).Value
        MisuraIAQ(0).FVa.qual = ValoreMedioAmbiente(7).Tipo
        MisuraIAQ(0).DP.avg = ValoreMedioAmbiente(8).Value
        MisuraIAQ(0).DP.qual = ValoreMedioAmbiente(8).Tipo
        MisuraIAQ(0).AH.avg = ValoreMedioAmbiente(9).Value
        MisuraIAQ(0).AH.qual = ValoreMedioAmbiente(9).Tipo
        MisuraIAQ(0).MR.avg = ValoreMedioAmbiente(10).Value
        MisuraIAQ(0).MR.qual = ValoreMedioAmbiente(10).Tipo
        MisuraIAQ(0).TW.avg = ValoreMedioAmbiente(11).Value
        MisuraIAQ(0).TW.qual = ValoreMedioAmbiente(11).Tipo
        MisuraIAQ(0).HE.avg = ValoreMedioAmbiente(12).Value
        MisuraIAQ(0).HE.qual = ValoreMedioAmbiente(12).Tipo
        ' Only numeric values are copied here. For "ERR." columns these hold partial results, and
        ' the failure is visible only through the avg qual fields above, whose Tipo is set in the
        ' same catch as max and min.
        MisuraIAQ(0).CO2.max = ValoreMaxAmbiente(0).Value
        MisuraIAQ(0).CO.max = ValoreMaxAmbiente(1).Value
        MisuraIAQ(0).RH.max = ValoreMaxAmbiente(2).Value
        MisuraIAQ(0).T1.max = ValoreMaxAmbiente(3).Value
        MisuraIAQ(0).Patm.max = ValoreMaxAmbiente(4).Value
        MisuraIAQ(0).Va.max = ValoreMaxAmbiente(5).Value
        MisuraIAQ(0).T2.max = ValoreMaxAmbiente(6).Value
        MisuraIAQ(0).FVa.max = ValoreMaxAmbiente(7).Value
        MisuraIAQ(0).DP.max = ValoreMaxAmbiente(8).Value
        MisuraIAQ(0).AH.max = ValoreMaxAmbiente(9).Value
        MisuraIAQ(0).MR.max = ValoreMaxAmbiente(10).Value
        MisuraIAQ(0).TW.max = ValoreMaxAmbiente(11).Value
        MisuraIAQ(0).HE.max = ValoreMaxAmbiente(12).Value
        MisuraIAQ(0).CO2.min = ValoreMinAmbiente(0).Value
        MisuraIAQ(0).CO.min = ValoreMinAmbiente(1).Value
        MisuraIAQ(0).RH.min = ValoreMinAmbiente(2).Value
        MisuraIAQ(0).T1.min = ValoreMinAmbiente(3).Value
        MisuraIAQ(0).Patm.min = ValoreMinAmbiente(4).Value
        MisuraIAQ(0).Va.min = ValoreMinAmbiente(5).Value
        MisuraIAQ(0).T2.min = ValoreMinAmbiente(6).Value
        MisuraIAQ(0).FVa.min = ValoreMinAmbiente(7).Value
        MisuraIAQ(0).DP.min = ValoreMinAmbiente(8).Value
        MisuraIAQ(0).AH.min = ValoreMinAmbiente(9).Value
        MisuraIAQ(0).MR.min = ValoreMinAmbiente(10).Value
        MisuraIAQ(0).TW.min = ValoreMinAmbiente(11).Value
        MisuraIAQ(0).HE.min = ValoreMinAmbiente(12).Value
        MisuraIAQ(0).CO2.dev = ValoreDvStAmbiente(0).Value
        MisuraIAQ(0).CO.dev = ValoreDvStAmbiente(1).Value
        MisuraIAQ(0).RH.dev = ValoreDvStAmbiente(2).Value
        MisuraIAQ(0).T1.dev = ValoreDvStAmbiente(3).Value
        MisuraIAQ(0).Patm.dev = ValoreDvStAmbiente(4).Value
        MisuraIAQ(0).Va.dev = ValoreDvStAmbiente(5).Value
        MisuraIAQ(0).T2.dev = ValoreDvStAmbiente(6).Value
        MisuraIAQ(0).FVa.dev = ValoreDvStAmbiente(7).Value
        MisuraIAQ(0).DP.dev = ValoreDvStAmbiente(8).Value
        MisuraIAQ(0).AH.dev = ValoreDvStAmbiente(9).Value
        MisuraIAQ(0).MR.dev = ValoreDvStAmbiente(10).Value
        MisuraIAQ(0).TW.dev = ValoreDvStAmbiente(11).Value
        MisuraIAQ(0).HE.dev = ValoreDvStAmbiente(12).Value
    End Sub
End Class
