' Converts an integer below 4000 to a Roman numeral by taking decimal digits from the lowest
' upward and putting each digit's letters in front of the result.
Partial Module Module5

    ''' <summary>
    ''' Returns an empty string when N is 0 or less and when N is 4000 or more, because neither case
    ''' enters the loop.
    ''' </summary>
    Public Function Num2Roman(ByVal N As Integer) As String
        Dim M As Integer = 1
        Dim R As Integer
        Dim R1 As String = ""
        If N < 4000 Then
            Do While N > 0
                R = N Mod 10
                N = N \ 10
                ' Letters come from "IVXLCDM": position M is one, M+1 is five and M+2 is ten of
                ' the current place, and M steps 1, 3, 5, 7. A 0 digit adds nothing. For 1994 the
                ' digits give IV, XC, CM, M, so the result is MCMXCIV.
                Select Case R
                    Case 1
                        'I
                        R1 = Mid$("IVXLCDM", M, 1) & R1
                    Case 2
                        'II
                        R1 = Mid$("IVXLCDM", M, 1) & Mid$("IVXLCDM", M, 1) & R1
                    Case 3
                        'III
                        R1 = Mid$("IVXLCDM", M, 1) & Mid$("IVXLCDM", M, 1) & Mid$("IVXLCDM", M, 1) & R1
                    Case 4
                        'IV
                        R1 = Mid$("IVXLCDM", M, 2) & R1
                    Case 5
                        'V
                        R1 = Mid$("IVXLCDM", M + 1, 1) & R1
                    Case 6
                        'VI
                        R1 = Mid$("IVXLCDM", M + 1, 1) & Mid$("IVXLCDM", M, 1) & R1
                    Case 7
                        'VII
                        R1 = Mid$("IVXLCDM", M + 1, 1) & Mid$("IVXLCDM", M, 1) & Mid$("IVXLCDM", M, 1) & R1
                    Case 8
                        'VIII
                        R1 = Mid$("IVXLCDM", M + 1, 1) & Mid$("IVXLCDM", M, 1) & Mid$("IVXLCDM", M, 1) & Mid$("IVXLCDM", M, 1) & R1
                    Case 9
                        'IX
                        R1 = Mid$("IVXLCDM", M, 1) & Mid$("IVXLCDM", M + 2, 1) & R1
                End Select
                M = M + 2
            Loop
        End If
        Return R1
    End Function
End Module
