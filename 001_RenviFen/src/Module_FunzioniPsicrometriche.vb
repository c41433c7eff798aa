Option Strict Off
Option Explicit On

Imports System.Math

Module Module_FunzioniPsicrometriche

    Function Celsius_to_Rankine(ByVal val As Double) As Double
        Celsius_to_Rankine = (val + 273.15) * (9 / 5)
        Return Celsius_to_Rankine
    End Function

    Function Celsius_to_Fahrenheit(ByVal val As Double) As Double
        Celsius_to_Fahrenheit = (val * (9 / 5)) + 32
        Return Celsius_to_Fahrenheit
    End Function

    Function Fahrenheit_to_Celsius(ByVal val As Double) As Double
        Fahrenheit_to_Celsius = (val - 32) / 1.8
        Return Fahrenheit_to_Celsius
    End Function


    Function HumRat(ByVal db As Double, ByVal wb As Double, ByVal Pressione As Double) As Double
        'Humidity Ratio
        Dim Wsstar As Double, Ws As Double, g As Double, ps As Double, p As Double, Numerator As Double, denominator As Double
        ps = Press_vap_saturo(wb)
        ps = ps / 6.8947573
        db = Celsius_to_Fahrenheit(db)
        wb = Celsius_to_Fahrenheit(wb)

        p = (Pressione / 68.947573) 'po

        ' Saturation humidity ratio at the wet bulb. The ratio 0.62198 is the molar mass of water
        ' over that of dry air.
        g = ps * 0.62198 / (p - ps)

        Numerator = (1093 - (0.556 * wb)) * g - (0.24 * (db - wb))
        denominator = 1093 + (0.444 * db) - wb
        Wsstar = Numerator / denominator

        Ws = Wsstar
        HumRat = Ws
        Return HumRat
    End Function

    Function DewPoint(ByVal p As Double, ByVal W As Double) As Double
        'Dew Point Temperature
        Dim ps As Double, A As Double, B As Double, C As Double, D As Double, E As Double
        Dim lnps As Double

        p = p / 68.947573

        ' Partial vapour pressure in psia. W = 0 gives ps = 0, so Log returns minus infinity and
        ' the result is NaN.
        ps = (p * W) / (0.62198 + W)

        lnps = Log(ps)
        A = 100.45
        B = 33.193
        C = 2.319
        D = 0.17074
        E = 1.2063
        DewPoint = A + (B * lnps) + (C * lnps ^ 2) + (D * lnps ^ 3) + (E * ps ^ 0.1984)
        ' The correlation yields deg F, which is converted back to deg C.
        DewPoint = (DewPoint - 32) / 1.8
        Return DewPoint
    End Function
    Function Twbfind(ByVal db As Double, ByVal Wfind As Double, ByVal ElevInFt As Double) As Double

        ' calculates wet bulb temp (deg F)
        ' given dry bulb temp (deg C), humidity ratio (lbm/lbm)
        ' and pressure.
        ' Inputs:
        '     db      Dry Bulb Temperature, deg C
        '     wfind   Humidity Ratio, lbm water vapor/lbm dry air
        '     Within valid range, no error dectection is provided. 

        Const C8 As Double = -10440.4, C9 As Double = -11.29465
        Const C10 As Double = -0.027022355, C11 As Double = 0.00001289036
        Const C12 As Double = -0.000000002478068, C13 As Double = 6.5459673

        Dim Counter As Integer
        Dim wb As Double, twb As Double, w As Double, pvstarwb As Double
        Dim wsstar As Double, ws As Double, Numerator As Double, denominator As Double

        db = Celsius_to_Fahrenheit(db)


        wb = db - 70
        twb = wb + 459.67
        w = 0
        Dim P As Double
        ' Divided by the same factor as Pressione in HumRat, converting hundredths of kPa (mbar)
        ' to psia.
        P = ElevInFt / 68.947573
        ' Scans upward in 0.1 F steps over 70 F. For example, db 25 C (77 F) searches 7 F to 77 F.
        ' The first step whose ratio exceeds Wfind is returned, so the result can be up to 0.1 F
        ' high. If no step exceeds it, the result is the dry bulb.
        For Counter = 1 To 700
            pvstarwb = Exp(C8 / twb + C9 + C10 * twb + C11 * twb ^ 2 +
               C12 * twb ^ 3 + C13 * Log(twb))
            wsstar = pvstarwb * 0.62198 / (P - pvstarwb)
            wb = twb - 459.67

            Numerator = (1093 - 0.556 * wb) * wsstar - 0.24 * (db - wb)
            denominator = (1093 + 0.444 * db - wb)
            w = Numerator / denominator
            If w > Wfind Then
                Exit For
            End If
            twb = twb + 0.1
        Next Counter

        ' The result is in deg F, unlike DewPoint and the inputs, which use deg C.
        Twbfind = twb - 459.67
        Twbfind = Twbfind
        Return Twbfind
    End Function

    Function RelHum(ByVal db As Double, ByVal wb As Double, ByVal ElevInFt As Double) As Double

        'calculate relative humidity given dry and wet bulb temperature
        'and pressure.
        'Return of humidity range from 0 to 100%. Within
        'valid temp range, no error detection is provided.
        'Inputs:
        '   db      Dry Bulb Temperature, deg C 
        '   wb      Wet Bulb Temperature, deg C

        Dim pvstarwb As Double

        pvstarwb = Press_vap_saturo(wb)
        pvstarwb = pvstarwb / 6.8947573
        Dim pvstardb As Double
        pvstardb = Press_vap_saturo(db)
        pvstardb = pvstardb / 6.8947573

        db = Celsius_to_Fahrenheit(db)

        'calculate humidity ratio and relative humidity.
        wb = Celsius_to_Fahrenheit(wb)
        Dim P As Double
        P = ElevInFt / 68.947573
        Dim wsstarwb As Double, Numerator As Double, denominator As Double, wswb As Double, wsstardb As Double

        wsstarwb = pvstarwb * 0.62198 / (P - pvstarwb)

        Numerator = (1093 - (0.556 * wb)) * wsstarwb - (0.24 * (db - wb))
        denominator = 1093 + (0.444 * db) - wb
        wswb = Numerator / denominator

        ' Partial vapour pressure in psia, obtained from the humidity ratio.
        wsstardb = wswb * P / (0.62198 + wswb)

        Dim CurrentVal As Double = P - wsstardb

        RelHum = 100 * (wswb * CurrentVal) / (0.62198 * pvstardb)

        ' Clamped to 0 to 100 because the measured-bulb inputs can push the ratio outside that
        ' range.
        If RelHum >= 100 Then RelHum = 100
        If RelHum <= 0 Then RelHum = 0

        RelHum = RelHum
        Return RelHum
    End Function

    Function Hentalpy(ByVal db As Double, ByVal hr As Double) As Double

        'Calculates datapoint Enthalpy given DryBulb Temperature (C)
        'and Humidity Ratio (lb/lb). Valid for Saturated Air
        'Temperatures and Enthalpy

        db = Celsius_to_Fahrenheit(db)
        ' Uses IP units: db in deg F and hr in lb/lb, giving Btu per lb of dry air.
        Hentalpy = (0.24 * db) + (hr * (1061 + (0.444 * db)))
        Return Hentalpy
    End Function

    ''' <summary>
    ''' Returns saturation pressure in kPa: the correlation works in Rankine and psia, and the
    ''' result is scaled by 6.8947573 kPa per psi, so callers divide by that factor to get psia
    ''' back.
    ''' </summary>
    Function Press_vap_saturo(ByVal temperatura As Double) As Double
        Dim pvstar As Double, T As Double
        Dim Const8 As Double = -10440.4, Const9 As Double = -11.29465
        Dim Const10 As Double = -0.027022355, Const11 As Double = 0.00001289036
        Dim Const12 As Double = -0.000000002478068, Const13 As Double = 6.5459673

        T = Celsius_to_Fahrenheit(temperatura)

        T = T + 459.67

        pvstar = Exp(Const8 / T + Const9 + Const10 * T + Const11 * T ^ 2 +
                     Const12 * T ^ 3 + Const13 * Log(T))

        Press_vap_saturo = pvstar * 6.8947573
        Return Press_vap_saturo
    End Function

End Module
