' Licence check of the program's options (stand-in): the maker's decoder and keys are not part of
' this code, so no activation file can be read and every check refuses, like a licence server
' that always says no. The option flags Licenza(i) stay False.
Public Module ModuleTripleDES

    ''' <summary>
    ''' Code of a text for a serial number. Without the maker's key no code can be made, so this
    ''' throws; the caller's Catch leaves the option disabled.
    ''' </summary>
    Public Function criptaDES(ByVal testo As String, ByVal chiave As String) As String
        Throw New NotSupportedException(Dizionario.StringaTesto(706))
    End Function

    Public Class xTripleDES

        ''' <summary>
        ''' Licence of option i (0 cold, 1 discomfort, 2 hot, 4 HD32.1 prog.B, 5 HD32.1 prog.C):
        ''' no activation can be verified, so the option stays disabled.
        ''' </summary>
        Public Shared Sub VerificaLicenza(ByVal i As Integer)
            Licenza(i) = False
        End Sub

        ''' <summary>
        ''' Text of an activation file for a serial number. Nothing can be decoded, so this gives
        ''' back text 706, which every caller takes as a licence that is not valid.
        ''' </summary>
        Public Shared Function decripta(ByVal testo As String, ByVal chiave As String) As String
            Return Dizionario.StringaTesto(706)
        End Function

    End Class

End Module
