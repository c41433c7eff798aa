' Computes the population standard deviation of one measured quantity across a record array held
' by the form, with one function per array. Each function takes an integer index that picks the
' field and reads that field's meas value from every record. It reads the mean already stored in
' the first record's avg field, sums the squared deviations, divides by the record count, takes
' the square root and rounds to four decimals. The record arrays and the NumeroRecord counts are
' shared form state, so they must be loaded and the avg fields filled before any of these
' functions is called.
Imports zedgraph
Imports System.Drawing.Drawing2D
Imports System.Environment


Partial Public Class FormElaborazioneDati
    Inherits System.Windows.Forms.Form

#Region "Function"

#Region "CalcoliStatistici"

    'calcola la deviazione standard della Grandezza B1 con dati disomogenei
    Private Function CalcoloDevStdB1(ByVal Grandezza As Integer)
        ' Kk runs from 1, so element Kk - 1 walks records 0 through NumeroRecord(Grandezza) - 1.
        ' The function has no As clause, so the rounded Double comes back typed as Object.
        Dim Kk As Integer
        Dim V As Double = 0
        ' Indices 0 to 12 map to the thirteen fields of this record type. Any other index matches
        ' no Case, so the sum stays 0 and the result is 0 whenever NumeroRecord holds a positive
        ' count at that index.
        Select Case Grandezza
            Case 0
                For Kk = 1 To NumeroRecord(0)
                    ' The mean is not computed here. It is read from the first record's avg field,
                    ' so that field must already hold the mean of the same records, or every
                    ' deviation is shifted.
                    V = V + ((MisDiscomfortB1(Kk - 1).Th.meas - MisDiscomfortB1(0).Th.avg) ^ 2)
                Next
            Case 1
                For Kk = 1 To NumeroRecord(1)
                    V = V + ((MisDiscomfortB1(Kk - 1).Tb.meas - MisDiscomfortB1(0).Tb.avg) ^ 2)
                Next
            Case 2
                For Kk = 1 To NumeroRecord(2)
                    V = V + ((MisDiscomfortB1(Kk - 1).Tk.meas - MisDiscomfortB1(0).Tk.avg) ^ 2)
                Next
            Case 3
                For Kk = 1 To NumeroRecord(3)
                    V = V + ((MisDiscomfortB1(Kk - 1).Tf.meas - MisDiscomfortB1(0).Tf.avg) ^ 2)
                Next
            Case 4
                For Kk = 1 To NumeroRecord(4)
                    V = V + ((MisDiscomfortB1(Kk - 1).Tp1.meas - MisDiscomfortB1(0).Tp1.avg) ^ 2)
                Next
            Case 5
                For Kk = 1 To NumeroRecord(5)
                    V = V + ((MisDiscomfortB1(Kk - 1).Tn1.meas - MisDiscomfortB1(0).Tn1.avg) ^ 2)
                Next
            Case 6
                For Kk = 1 To NumeroRecord(6)
                    V = V + ((MisDiscomfortB1(Kk - 1).Dt1.meas - MisDiscomfortB1(0).Dt1.avg) ^ 2)
                Next
            Case 7
                For Kk = 1 To NumeroRecord(7)
                    V = V + ((MisDiscomfortB1(Kk - 1).Tp2.meas - MisDiscomfortB1(0).Tp2.avg) ^ 2)
                Next
            Case 8
                For Kk = 1 To NumeroRecord(8)
                    V = V + ((MisDiscomfortB1(Kk - 1).Tn2.meas - MisDiscomfortB1(0).Tn2.avg) ^ 2)
                Next
            Case 9
                For Kk = 1 To NumeroRecord(9)
                    V = V + ((MisDiscomfortB1(Kk - 1).Dt2.meas - MisDiscomfortB1(0).Dt2.avg) ^ 2)
                Next
            Case 10
                For Kk = 1 To NumeroRecord(10)
                    V = V + ((MisDiscomfortB1(Kk - 1).Tp3.meas - MisDiscomfortB1(0).Tp3.avg) ^ 2)
                Next
            Case 11
                For Kk = 1 To NumeroRecord(11)
                    V = V + ((MisDiscomfortB1(Kk - 1).Tn3.meas - MisDiscomfortB1(0).Tn3.avg) ^ 2)
                Next
            Case 12
                For Kk = 1 To NumeroRecord(12)
                    V = V + ((MisDiscomfortB1(Kk - 1).Dt3.meas - MisDiscomfortB1(0).Dt3.avg) ^ 2)
                Next
        End Select
        ' Dividing by N, not N - 1, gives the population form. For example, values 2, 4, 4, 4, 5,
        ' 5, 7, 9 with mean 5 have squared deviations that sum to 32, and 32 / 8 = 4 gives sqrt 2.
        ' With a count of 0, V is 0 / 0 = NaN, and the Integer conversion below then raises
        ' OverflowException.
        V = Math.Sqrt(V / NumeroRecord(Grandezza))
        ' The next three lines round to four decimals. For example, 1.41421356 becomes 14142.1356,
        ' which converts to the Integer 14142 and divides back to 1.4142. The conversion rounds to
        ' the nearest integer, with ties going to the even one.
        V = V * 10000
        V = CType(V, Integer) / 10000
        Return V
    End Function

    'calcola la deviazione standard della grandezza discomfort
    Private Function CalcoloDevStd(ByVal Grandezza As Integer)
        ' Same algorithm as the function above, over a different record array. The NumeroRecord
        ' slot read for each index is the same array whichever function runs, so its counts must
        ' describe the array currently loaded.
        Dim Kk As Integer
        Dim V As Double = 0
        ' Only indices 0 to 6 are used here, and index 2 reads Tn where the previous function
        ' reads Tk. The meaning of an index therefore depends on which function is called.
        Select Case Grandezza
            Case 0
                For Kk = 1 To NumeroRecord(0)
                    ' Deviation from the mean stored in the first record. The count for this
                    ' quantity comes from NumeroRecord(0), as it does for index 0 in every
                    ' function here.
                    V = V + ((MisDiscomfort(Kk - 1).Th.meas - MisDiscomfort(0).Th.avg) ^ 2)
                Next
            Case 1
                For Kk = 1 To NumeroRecord(1)
                    V = V + ((MisDiscomfort(Kk - 1).Tb.meas - MisDiscomfort(0).Tb.avg) ^ 2)
                Next
            Case 2
                For Kk = 1 To NumeroRecord(2)
                    V = V + ((MisDiscomfort(Kk - 1).Tn.meas - MisDiscomfort(0).Tn.avg) ^ 2)
                Next
            Case 3
                For Kk = 1 To NumeroRecord(3)
                    V = V + ((MisDiscomfort(Kk - 1).Tk.meas - MisDiscomfort(0).Tk.avg) ^ 2)
                Next
            Case 4
                For Kk = 1 To NumeroRecord(4)
                    V = V + ((MisDiscomfort(Kk - 1).Tf.meas - MisDiscomfort(0).Tf.avg) ^ 2)
                Next
            Case 5
                For Kk = 1 To NumeroRecord(5)
                    V = V + ((MisDiscomfort(Kk - 1).Tp.meas - MisDiscomfort(0).Tp.avg) ^ 2)
                Next
            Case 6
                For Kk = 1 To NumeroRecord(6)
                    V = V + ((MisDiscomfort(Kk - 1).Dt.meas - MisDiscomfort(0).Dt.avg) ^ 2)
                Next
        End Select
        ' A count of 0 yields NaN, and the Integer conversion then throws. Any positive count
        ' gives the square root of the mean squared deviation.
        V = Math.Sqrt(V / NumeroRecord(Grandezza))
        V = V * 10000
        V = CType(V, Integer) / 10000
        Return V
    End Function

    'calcola la deviazione standard della grandezza IAQ
    Private Function CalcoloDeviazioneStandardIAQ(ByVal Grandezza As Integer)
        ' Standard deviation for the thirteen fields of MisuraIAQ, indexed 0 to 12. The mean again
        ' comes from the avg field of the first record.
        Dim Kk As Integer
        Dim V As Double = 0
        Select Case Grandezza
            Case 0
                For Kk = 1 To NumeroRecord(0)
                    V = V + ((MisuraIAQ(Kk - 1).CO2.meas - MisuraIAQ(0).CO2.avg) ^ 2)
                Next
            Case 1
                For Kk = 1 To NumeroRecord(1)
                    V = V + ((MisuraIAQ(Kk - 1).CO.meas - MisuraIAQ(0).CO.avg) ^ 2)
                Next
            Case 2
                For Kk = 1 To NumeroRecord(2)
                    V = V + ((MisuraIAQ(Kk - 1).RH.meas - MisuraIAQ(0).RH.avg) ^ 2)
                Next
            Case 3
                For Kk = 1 To NumeroRecord(3)
                    V = V + ((MisuraIAQ(Kk - 1).T1.meas - MisuraIAQ(0).T1.avg) ^ 2)
                Next
            Case 4
                For Kk = 1 To NumeroRecord(4)
                    ' Scaling by 10000 before the Integer conversion limits the result. Any
                    ' quantity whose spread exceeds about 214748.3647 overflows Int32 and throws
                    ' rather than returning a value.
                    V = V + ((MisuraIAQ(Kk - 1).Patm.meas - MisuraIAQ(0).Patm.avg) ^ 2)
                Next
            Case 5
                For Kk = 1 To NumeroRecord(5)
                    V = V + ((MisuraIAQ(Kk - 1).Va.meas - MisuraIAQ(0).Va.avg) ^ 2)
                Next
            Case 6
                For Kk = 1 To NumeroRecord(6)
                    V = V + ((MisuraIAQ(Kk - 1).T2.meas - MisuraIAQ(0).T2.avg) ^ 2)
                Next
            Case 7
                For Kk = 1 To NumeroRecord(7)
                    V = V + ((MisuraIAQ(Kk - 1).FVa.meas - MisuraIAQ(0).FVa.avg) ^ 2)
                Next
            Case 8
                For Kk = 1 To NumeroRecord(8)
                    V = V + ((MisuraIAQ(Kk - 1).DP.meas - MisuraIAQ(0).DP.avg) ^ 2)
                Next
            Case 9
                For Kk = 1 To NumeroRecord(9)
                    V = V + ((MisuraIAQ(Kk - 1).AH.meas - MisuraIAQ(0).AH.avg) ^ 2)
                Next
            Case 10
                For Kk = 1 To NumeroRecord(10)
                    V = V + ((MisuraIAQ(Kk - 1).MR.meas - MisuraIAQ(0).MR.avg) ^ 2)
                Next
            Case 11
                For Kk = 1 To NumeroRecord(11)
                    V = V + ((MisuraIAQ(Kk - 1).TW.meas - MisuraIAQ(0).TW.avg) ^ 2)
                Next
            Case 12
                For Kk = 1 To NumeroRecord(12)
                    V = V + ((MisuraIAQ(Kk - 1).HE.meas - MisuraIAQ(0).HE.avg) ^ 2)
                Next
        End Select
        ' The divisor uses the same index as the selected field. The loop length and the divisor
        ' therefore always agree for a matched case.
        V = Math.Sqrt(V / NumeroRecord(Grandezza))
        V = V * 10000
        V = CType(V, Integer) / 10000
        Return V
    End Function

    'calcola la deviazione standard delle grandezza Uni-en-standard
    Private Function CalcoloDeviazioneStandard(ByVal Grandezza As Integer)
        ' Ten fields indexed 0 to 9. The loop bound and the divisor both come from
        ' NumeroRecord(Grandezza), so their counts must not exceed the length of Misura.
        Dim Kk As Integer
        Dim V As Double = 0
        Select Case Grandezza
            Case 0
                For Kk = 1 To NumeroRecord(0)
                    V = V + ((Misura(Kk - 1).Tw.meas - Misura(0).Tw.avg) ^ 2)
                Next
            Case 1
                For Kk = 1 To NumeroRecord(1)
                    V = V + ((Misura(Kk - 1).Tg.meas - Misura(0).Tg.avg) ^ 2)
                Next
            Case 2
                For Kk = 1 To NumeroRecord(2)
                    V = V + ((Misura(Kk - 1).Ta.meas - Misura(0).Ta.avg) ^ 2)
                Next
            Case 3
                For Kk = 1 To NumeroRecord(3)
                    V = V + ((Misura(Kk - 1).Pr.meas - Misura(0).Pr.avg) ^ 2)
                Next
            Case 4
                For Kk = 1 To NumeroRecord(4)
                    V = V + ((Misura(Kk - 1).RH.meas - Misura(0).RH.avg) ^ 2)
                Next
            Case 5
                For Kk = 1 To NumeroRecord(5)
                    V = V + ((Misura(Kk - 1).Va.meas - Misura(0).Va.avg) ^ 2)
                Next
            Case 6
                For Kk = 1 To NumeroRecord(6)
                    V = V + ((Misura(Kk - 1).Tr.meas - Misura(0).Tr.avg) ^ 2)
                Next
            Case 7
                For Kk = 1 To NumeroRecord(7)
                    ' Derived indices such as this one are treated exactly like the raw readings.
                    ' The mean of each one must also be stored in the first record's avg field.
                    V = V + ((Misura(Kk - 1).WBGTi.meas - Misura(0).WBGTi.avg) ^ 2)
                Next
            Case 8
                For Kk = 1 To NumeroRecord(8)
                    V = V + ((Misura(Kk - 1).WBGTo.meas - Misura(0).WBGTo.avg) ^ 2)
                Next
            Case 9
                For Kk = 1 To NumeroRecord(9)
                    V = V + ((Misura(Kk - 1).WCI.meas - Misura(0).WCI.avg) ^ 2)
                Next
        End Select
        ' Same population square root and four-decimal rounding as the other functions. A count of
        ' 0 leads to the conversion exception described earlier.
        V = Math.Sqrt(V / NumeroRecord(Grandezza))
        V = V * 10000
        V = CType(V, Integer) / 10000
        Return V
    End Function

    'calcola la deviazione standard della grandezza microclima
    Private Function CalcoloDeviazioneStandardC(ByVal Grandezza As Integer)
        ' Seven fields indexed 0 to 6 for the MisuraC records. Indices 1 onward do not match the
        ' field order of MisuraC1 in the next function.
        Dim Kk As Integer
        Dim V As Double = 0
        Select Case Grandezza
            Case 0
                For Kk = 1 To NumeroRecord(0)
                    V = V + ((MisuraC(Kk - 1).Lx.meas - MisuraC(0).Lx.avg) ^ 2)
                Next
            Case 1
                For Kk = 1 To NumeroRecord(1)
                    V = V + ((MisuraC(Kk - 1).Ta.meas - MisuraC(0).Ta.avg) ^ 2)
                Next
            Case 2
                For Kk = 1 To NumeroRecord(2)
                    V = V + ((MisuraC(Kk - 1).Trh.meas - MisuraC(0).Trh.avg) ^ 2)
                Next
            Case 3
                For Kk = 1 To NumeroRecord(3)
                    V = V + ((MisuraC(Kk - 1).RH.meas - MisuraC(0).RH.avg) ^ 2)
                Next
            Case 4
                For Kk = 1 To NumeroRecord(4)
                    V = V + ((MisuraC(Kk - 1).Va.meas - MisuraC(0).Va.avg) ^ 2)
                Next
            Case 5
                For Kk = 1 To NumeroRecord(5)
                    V = V + ((MisuraC(Kk - 1).Fl.meas - MisuraC(0).Fl.avg) ^ 2)
                Next
            Case 6
                For Kk = 1 To NumeroRecord(6)
                    V = V + ((MisuraC(Kk - 1).Tv.meas - MisuraC(0).Tv.avg) ^ 2)
                Next
        End Select

        ' A blank line separates the sum from the final step, but the computation is the same:
        ' divide by the count, take the root, scale, round to Integer and scale back.
        V = Math.Sqrt(V / NumeroRecord(Grandezza))
        V = V * 10000
        V = CType(V, Integer) / 10000
        Return V
    End Function

    'calcola la deviazione standard della grandezza microclima1
    Private Function CalcoloDeviazioneStandardC1(ByVal Grandezza As Integer)
        ' Ten fields indexed 0 to 9. Because two Lx fields come first, Ta is index 2 here but
        ' index 1 in the previous function.
        Dim Kk As Integer
        Dim V As Double = 0
        Select Case Grandezza
            Case 0
                For Kk = 1 To NumeroRecord(0)
                    V = V + ((MisuraC1(Kk - 1).Lx_1.meas - MisuraC1(0).Lx_1.avg) ^ 2)
                Next

            Case 1
                For Kk = 1 To NumeroRecord(1)
                    V = V + ((MisuraC1(Kk - 1).Lx_2.meas - MisuraC1(0).Lx_2.avg) ^ 2)
                Next

            Case 2
                For Kk = 1 To NumeroRecord(2)
                    V = V + ((MisuraC1(Kk - 1).Ta.meas - MisuraC1(0).Ta.avg) ^ 2)
                Next

            Case 3
                For Kk = 1 To NumeroRecord(3)
                    V = V + ((MisuraC1(Kk - 1).Trh.meas - MisuraC1(0).Trh.avg) ^ 2)
                Next

            Case 4
                For Kk = 1 To NumeroRecord(4)
                    V = V + ((MisuraC1(Kk - 1).RH.meas - MisuraC1(0).RH.avg) ^ 2)
                Next

            Case 5
                For Kk = 1 To NumeroRecord(5)
                    V = V + ((MisuraC1(Kk - 1).Va.meas - MisuraC1(0).Va.avg) ^ 2)
                Next

            Case 6
                For Kk = 1 To NumeroRecord(6)
                    V = V + ((MisuraC1(Kk - 1).Fl.meas - MisuraC1(0).Fl.avg) ^ 2)
                Next

            Case 7
                For Kk = 1 To NumeroRecord(7)
                    V = V + ((MisuraC1(Kk - 1).Tv.meas - MisuraC1(0).Tv.avg) ^ 2)
                Next

            Case 8
                For Kk = 1 To NumeroRecord(8)
                    ' Index 8 reads CO2 from these records, while CO2 is index 0 in the IAQ
                    ' function. Callers must pass the index that belongs to this array.
                    V = V + ((MisuraC1(Kk - 1).CO2.meas - MisuraC1(0).CO2.avg) ^ 2)
                Next
            Case 9
                For Kk = 1 To NumeroRecord(9)
                    V = V + ((MisuraC1(Kk - 1).Tr.meas - MisuraC1(0).Tr.avg) ^ 2)
                Next
        End Select


        ' For example, a field with three records 10, 12 and 14 and a stored avg of 12 gives
        ' squared deviations summing to 8. Then 8 / 3 ≈ 2.6667 has a square root of about 1.63299,
        ' which rounds to 1.633.
        V = Math.Sqrt(V / NumeroRecord(Grandezza))
        V = V * 10000
        V = CType(V, Integer) / 10000
        Return V
    End Function

#End Region
#End Region

End Class
