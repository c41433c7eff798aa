' Turns instrument header lines into shared unit-of-measure settings, adjusts decimal separators
' in numeric text, and computes a mean radiant temperature for one sample of the MisuraC1,
' MisuraC2 or MisuraC3 arrays. CaricoUnitaMisura splits a semicolon-separated header and, for each
' instrument type, copies fixed field positions into Variabili unit fields. The three
' Calcolo_Temperatura_Media_radiante routines share one formula: they read the sample's Ta, Trh
' and Va values and write either a rounded Tr.meas or the "ERR." marker into Tr.qual of that same
' sample. Ta, Trh and Va must already be filled in before any of these routines is called.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports RenviFen.Termometri
Imports RenviFen.Pressure_Meters_Inclinable

Partial Public Class FormElaborazioneDati
    Inherits System.Windows.Forms.Form

#Region "TrattaDati"
#Region "Unita di misura"

    ''' <summary>
    ''' Field positions depend on type: 0 and 1 read the temperature unit from field 2, the others
    ''' from other fixed indexes. A header with too few fields raises IndexOutOfRangeException. Any
    ''' type other than 0 to 6 leaves every unit unchanged.
    ''' </summary>
    Private Sub CaricoUnitaMisura(ByVal auxTesto As String, ByVal type As Integer)
        Dim tmp() As String = auxTesto.Split(";"c)
        If type = 0 Then
            Variabili.UnitMeasTemp = tmp(2)
            ' The checks run in the order C, F, K, and once the unit is set to "C" it no longer
            ' contains F or K, so C wins over F and F wins over K. For example, "°F" becomes "F".
            ' Types 0 and 1 do not trim, but the letter test still normalizes padded text.
            If Variabili.UnitMeasTemp.Contains("C") Then Variabili.UnitMeasTemp = "C"
            If Variabili.UnitMeasTemp.Contains("F") Then Variabili.UnitMeasTemp = "F"
            If Variabili.UnitMeasTemp.Contains("K") Then Variabili.UnitMeasTemp = "K"
            Variabili.UnitMeasPressure = tmp(8)
            Variabili.UnitMeasVelocity = tmp(12)
            Variabili.UnitMeasRh = tmp(10)
        End If
        If type = 1 Then 'Datalogger
            Variabili.UnitMeasTemp = tmp(2)
            If Variabili.UnitMeasTemp.Contains("C") Then Variabili.UnitMeasTemp = "C"
            If Variabili.UnitMeasTemp.Contains("F") Then Variabili.UnitMeasTemp = "F"
            If Variabili.UnitMeasTemp.Contains("K") Then Variabili.UnitMeasTemp = "K"
        End If
        If type = 2 Then 'LP02
            ' From here on the fields are trimmed, so surrounding spaces from the header do not
            ' reach the stored units.
            Variabili.UnitMeasTemp = Trim(tmp(4))
            If Variabili.UnitMeasTemp.Contains("C") Then Variabili.UnitMeasTemp = "C"
            If Variabili.UnitMeasTemp.Contains("F") Then Variabili.UnitMeasTemp = "F"
            If Variabili.UnitMeasTemp.Contains("K") Then Variabili.UnitMeasTemp = "K"
            Variabili.UnitMeasRh = Trim(tmp(8))
            Variabili.UnitMeasVelocity = Trim(tmp(10))
            Variabili.UnitMeasLux = Trim(tmp(2))
            Variabili.UnitMeasFlusso = Trim(tmp(12))
        End If
        If type = 3 Then 'AMD01
            Variabili.UnitMeasTemp = Trim(tmp(6))
            If Variabili.UnitMeasTemp.Contains("C") Then Variabili.UnitMeasTemp = "C"
            If Variabili.UnitMeasTemp.Contains("F") Then Variabili.UnitMeasTemp = "F"
            If Variabili.UnitMeasTemp.Contains("K") Then Variabili.UnitMeasTemp = "K"
            Variabili.UnitMeasRh = Trim(tmp(10))
            Variabili.UnitMeasVelocity = Trim(tmp(12))
            Variabili.UnitMeasLux = Trim(tmp(2))
            Variabili.UnitMeasFlusso = Trim(tmp(14))
            Variabili.UnitMeasCO2 = Trim(tmp(18))
        End If
        If type = 4 Then 'VSH02
            Variabili.UnitMeasTemp = Trim(tmp(6))
            If Variabili.UnitMeasTemp.Contains("C") Then Variabili.UnitMeasTemp = "C"
            If Variabili.UnitMeasTemp.Contains("F") Then Variabili.UnitMeasTemp = "F"
            If Variabili.UnitMeasTemp.Contains("K") Then Variabili.UnitMeasTemp = "K"
            Variabili.UnitMeasRh = Trim(tmp(10))
            Variabili.UnitMeasVelocity = Trim(tmp(12))
            Variabili.UnitMeasLux = Trim(tmp(2))
            Variabili.UnitMeasFlusso = Trim(tmp(14))
            Variabili.UnitMeasCO2 = Trim(tmp(18))
            Variabili.UnitMeasCO = Trim(tmp(20))
        End If
        ' This layout has no K check, so a Kelvin label is kept as trimmed text. The dew-point and
        ' Tw units are copied from the temperature unit rather than read from their own fields.
        If type = 5 Then 'WMS-01
            Variabili.UnitMeasCO2 = tmp(2).Trim()
            Variabili.UnitMeasCO = tmp(4).Trim()
            Variabili.UnitMeasRh = tmp(6).Trim()
            Variabili.UnitMeasTemp = tmp(8).Trim()
            If Variabili.UnitMeasTemp.Contains("C") Then Variabili.UnitMeasTemp = "C"
            If Variabili.UnitMeasTemp.Contains("F") Then Variabili.UnitMeasTemp = "F"
            Variabili.UnitMeasPressure = tmp(10).Trim()
            Variabili.UnitMeasVelocity = tmp(12).Trim()
            Variabili.UnitMeasFluxVelocity = tmp(16).Trim()
            Variabili.UnitMeasDewPoint = Variabili.UnitMeasTemp
            Variabili.UnitMeasAh = tmp(20).Trim()
            Variabili.UnitMeasMr = tmp(22).Trim()
            Variabili.UnitMeasTw = Variabili.UnitMeasTemp
            Variabili.UnitMeasHentalpy = tmp(26).Trim()
        End If
        If type = 6 Then 'AVS01 
            Variabili.UnitMeasTemp = Trim(tmp(6))
            If Variabili.UnitMeasTemp.Contains("C") Then Variabili.UnitMeasTemp = "C"
            If Variabili.UnitMeasTemp.Contains("F") Then Variabili.UnitMeasTemp = "F"
            If Variabili.UnitMeasTemp.Contains("K") Then Variabili.UnitMeasTemp = "K"
            Variabili.UnitMeasRh = Trim(tmp(10))
            Variabili.UnitMeasVelocity = Trim(tmp(12))
            Variabili.UnitMeasLux = Trim(tmp(2))
            Variabili.UnitMeasFlusso = Trim(tmp(14))
            Variabili.UnitMeasCO2 = Trim(tmp(18))
            Variabili.UnitMeasCO = Trim(tmp(20))
            Variabili.UnitMeasPrDiff = Trim(tmp(22))
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Trims the text and replaces every "." with the configured separator. For example, "12.5"
    ''' with separator "," gives "12,5". Text without a dot is only trimmed.
    ''' </summary>
    Private Function SostituisceSepDecimale(ByVal str As String) As String
        str = Trim(str)
        If str.Contains(".") Then str = str.Replace(".", Variabili.SeparatoreDecimale)
        Return str
    End Function

    ''' <summary>
    ''' Deletes every occurrence of the configured separator without trimming. For example, "1,250"
    ''' with separator "," gives "1250".
    ''' </summary>
    Private Function EliminaSepDecimale(ByVal str As String) As String
        If str.Contains(Variabili.SeparatoreDecimale) Then str = str.Replace(Variabili.SeparatoreDecimale, "")
        Return str
    End Function

    ''' <summary>
    ''' Any non-empty qual on Ta, Trh or Va marks Tr as "ERR." and leaves Tr.meas as it was. This
    ''' variant has no Try, so an exception goes back to the caller.
    ''' </summary>
    Private Sub Calcolo_Temperatura_Media_radiante_C1(ByVal campione As Integer, ByVal Tipo_globotermometro As String)

        Dim a As Double
        Dim temp As Double
        Dim Global_size As Integer
        Dim TaTemp As Qualmisura
        Dim VaTemp As Qualmisura
        Dim TrhTemp As Qualmisura
        Dim stato_temp As String
        Dim TrTemp As New Qualmisura
        ' The text "150" selects the first coefficient pair (4e7 and 2.5e8). Any other value,
        ' including an empty string, selects 6e7 and 3.8e8.
        If Tipo_globotermometro = "150" Then
            Global_size = 0
        Else
            Global_size = 1
        End If
        stato_temp = ""
        TaTemp = MisuraC1(campione).Ta
        TrhTemp = MisuraC1(campione).Trh
        VaTemp = MisuraC1(campione).Va
        ' Tr.qual is cleared first, so a sample that passes all three checks loses an error mark
        ' left from an earlier run.
        MisuraC1(campione).Tr.qual = ""
        If TaTemp.qual <> "" Then
            TrTemp.qual = "ERR."
            MisuraC1(campione).Tr.qual = "ERR."
        Else
            If TrhTemp.qual <> "" Then
                TrTemp.qual = "ERR."
                MisuraC1(campione).Tr.qual = "ERR."
            Else
                If VaTemp.qual <> "" Then
                    TrTemp.qual = "ERR."
                    MisuraC1(campione).Tr.qual = "ERR."
                Else
                    ' The temperature difference is taken as an absolute value before the fourth
                    ' root, so a negative difference cannot produce NaN. The velocity is scaled by
                    ' 0.036 before the 0.6 power.
                    a = Math.Abs(CDbl(TaTemp.meas - TrhTemp.meas))
                    a = a ^ 0.25
                    If Global_size = 0 Then
                        a = 40000000.0 * a
                        temp = 250000000.0 * (VaTemp.meas * 0.036) ^ 0.6
                        ' The larger of the two terms is kept as the coefficient, which is the
                        ' mixed zone noted in the code.
                        If a > temp Then temp = a 'zona mista
                    Else
                        a = 60000000.0 * a
                        temp = 380000000.0 * (VaTemp.meas * 0.036) ^ 0.6
                        If a > temp Then temp = a 'zona mista
                    End If
                    ' Worked example: Ta=25, Trh=20, Va=0.1, type "150". Then a = 4e7·5^0.25 ≈
                    ' 5.98e7 and the velocity term ≈ 8.5e6, so a is used. That gives (298^4 +
                    ' 5.98e7·5)^0.25 − 273 ≈ 27.8. Because the 273 offset is used, values are in
                    ' °C.
                    temp = ((CDbl(TaTemp.meas) + 273) ^ 4 + temp * (TaTemp.meas - TrhTemp.meas)) ^ 0.25 - 273
                    TrTemp.meas = Math.Round(CDbl(temp), 1)
                    MisuraC1(campione).Tr.meas = TrTemp.meas
                End If
            End If
        End If
        'Temperatura Media radiante
    End Sub

    ''' <summary>
    ''' Same calculation as the C1 routine, applied to MisuraC3. Any exception is shown in a message
    ''' box instead of being raised.
    ''' </summary>
    Private Sub Calcolo_Temperatura_Media_radiante_C3(ByVal campione As Integer, ByVal Tipo_globotermometro As String)
        Dim a As Double
        Dim temp As Double
        Dim Global_size As Integer
        Dim TaTemp As Qualmisura
        Dim VaTemp As Qualmisura
        Dim TrhTemp As Qualmisura
        Dim stato_temp As String
        Dim TrTemp As New Qualmisura
        Try
            If Tipo_globotermometro = "150" Then
                Global_size = 0
            Else
                Global_size = 1
            End If
            stato_temp = ""

            ' Each failed check exits at once, so Tr.meas keeps its previous value and only
            ' Tr.qual shows the error.
            MisuraC3(campione).Tr.qual = ""
            If MisuraC3(campione).Ta.qual <> "" Then
                TrTemp.qual = "ERR."
                MisuraC3(campione).Tr.qual = "ERR."
                Exit Sub
            End If
            If MisuraC3(campione).Trh.qual <> "" Then
                TrTemp.qual = "ERR."
                MisuraC3(campione).Tr.qual = "ERR."
                Exit Sub
            End If
            If MisuraC3(campione).Va.qual <> "" Then
                TrTemp.qual = "ERR."
                MisuraC3(campione).Tr.qual = "ERR."
                Exit Sub
            End If

            ' The three qualities are tested again after being copied into locals. The outcome is
            ' the same as the direct checks above.
            TaTemp = MisuraC3(campione).Ta
            TrhTemp = MisuraC3(campione).Trh
            VaTemp = MisuraC3(campione).Va
            MisuraC3(campione).Tr.qual = ""
            If TaTemp.qual <> "" Then
                TrTemp.qual = "ERR."
                MisuraC3(campione).Tr.qual = "ERR."
                Exit Sub
            End If
            If TrhTemp.qual <> "" Then
                TrTemp.qual = "ERR."
                MisuraC3(campione).Tr.qual = "ERR."
                Exit Sub
            End If
            If VaTemp.qual <> "" Then
                TrTemp.qual = "ERR."
                MisuraC3(campione).Tr.qual = "ERR."
                Exit Sub
            End If

            ' The fourth root of the absolute difference gives the term for the first coefficient.
            a = Math.Abs(CDbl(TaTemp.meas - TrhTemp.meas))
            a = a ^ 0.25

            If Global_size = 0 Then

                a = 40000000.0 * a
                temp = 250000000.0 * (VaTemp.meas * 0.036) ^ 0.6
                If a > temp Then temp = a 'zona mista

            Else

                a = 60000000.0 * a
                temp = 380000000.0 * (VaTemp.meas * 0.036) ^ 0.6
                If a > temp Then temp = a 'zona mista

            End If

            ' Rounded to one decimal before being stored back into the sample.
            temp = ((CDbl(TaTemp.meas) + 273) ^ 4 + temp * (TaTemp.meas - TrhTemp.meas)) ^ 0.25 - 273
            TrTemp.meas = Math.Round(CDbl(temp), 1)
            MisuraC3(campione).Tr.meas = TrTemp.meas

        Catch ex As Exception
            ' On failure the exception text is shown and the sample's Tr stays partly updated:
            ' qual has been cleared, but meas may be unchanged.
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Identical to the C3 routine, but it reads and writes MisuraC2 for the given sample index.
    ''' </summary>
    Private Sub Calcolo_Temperatura_Media_radiante_C2(ByVal campione As Integer, ByVal Tipo_globotermometro As String)
        Dim a As Double
        Dim temp As Double
        Dim Global_size As Integer
        Dim TaTemp As Qualmisura
        Dim VaTemp As Qualmisura
        Dim TrhTemp As Qualmisura
        Dim stato_temp As String
        Dim TrTemp As New Qualmisura
        Try
            If Tipo_globotermometro = "150" Then
                Global_size = 0
            Else
                Global_size = 1
            End If
            stato_temp = ""

            ' Tr.qual is reset before validation, so a valid sample no longer carries "ERR." from
            ' an earlier pass.
            MisuraC2(campione).Tr.qual = ""
            If MisuraC2(campione).Ta.qual <> "" Then
                TrTemp.qual = "ERR."
                MisuraC2(campione).Tr.qual = "ERR."
                Exit Sub
            End If
            If MisuraC2(campione).Trh.qual <> "" Then
                TrTemp.qual = "ERR."
                MisuraC2(campione).Tr.qual = "ERR."
                Exit Sub
            End If
            If MisuraC2(campione).Va.qual <> "" Then
                TrTemp.qual = "ERR."
                MisuraC2(campione).Tr.qual = "ERR."
                Exit Sub
            End If

            TaTemp = MisuraC2(campione).Ta
            TrhTemp = MisuraC2(campione).Trh
            VaTemp = MisuraC2(campione).Va
            MisuraC2(campione).Tr.qual = ""
            If TaTemp.qual <> "" Then
                TrTemp.qual = "ERR."
                MisuraC2(campione).Tr.qual = "ERR."
                Exit Sub
            End If
            If TrhTemp.qual <> "" Then
                TrTemp.qual = "ERR."
                MisuraC2(campione).Tr.qual = "ERR."
                Exit Sub
            End If
            If VaTemp.qual <> "" Then
                TrTemp.qual = "ERR."
                MisuraC2(campione).Tr.qual = "ERR."
                Exit Sub
            End If

            ' Same coefficient selection as in the other routines: a fourth-root term against a
            ' velocity power term, with the larger one kept.
            a = Math.Abs(CDbl(TaTemp.meas - TrhTemp.meas))
            a = a ^ 0.25

            If Global_size = 0 Then

                a = 40000000.0 * a
                temp = 250000000.0 * (VaTemp.meas * 0.036) ^ 0.6
                If a > temp Then temp = a 'zona mista

            Else

                a = 60000000.0 * a
                temp = 380000000.0 * (VaTemp.meas * 0.036) ^ 0.6
                If a > temp Then temp = a 'zona mista

            End If

            ' The result is stored in MisuraC2(campione).Tr.meas after rounding to one decimal. A
            ' negative Va gives NaN from the fractional power, and that NaN carries through to the
            ' stored value.
            temp = ((CDbl(TaTemp.meas) + 273) ^ 4 + temp * (TaTemp.meas - TrhTemp.meas)) ^ 0.25 - 273
            TrTemp.meas = Math.Round(CDbl(temp), 1)
            MisuraC2(campione).Tr.meas = TrTemp.meas

        Catch ex As Exception
            ' Exceptions such as an out-of-range campione index are shown in a message box, and
            ' the routine returns without a value.
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

#End Region


End Class
