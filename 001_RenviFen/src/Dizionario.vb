''' <summary>
''' Interface texts of the whole program, read by fixed index. CaricaLabel fills StringaTesto for
''' Variabili.Language (the third field of SerialConn.txt); Dizionario_1.CaricaLabel_1 fills
''' StringaTesto1 and TXT_LABEL. An index means the same caption in every language.
''' </summary>
Public Module Dizionario

    Public StringaTesto(3500) As String
    Public StringaTesto1(4500) As String
    Public TXT_LABEL(1100) As String

    ''' <summary>
    ''' English texts first, so a language with no text of its own for an index (TED, FRA, SPA,
    ''' POR, BRA, or an unknown code) shows the English one; then the language's own texts.
    ''' Every call rewrites the whole table, so a switch of language leaves no old text behind.
    ''' </summary>
    Public Sub CaricaLabel()

        'MDIParent1
        StringaTesto(0) = "File"
        StringaTesto(3) = "Monitor"
        StringaTesto(4) = "Download"
        StringaTesto(6) = "Exit"
        StringaTesto(20) = "RenviFen"
        'licence file that cannot be read
        StringaTesto(706) = "Licence not valid"

        Select Case Variabili.Language
            Case "ITA"
                'MDIParent1
                StringaTesto(0) = "File"
                StringaTesto(3) = "Monitor"
                StringaTesto(4) = "Scarico dati"
                StringaTesto(6) = "Esci"
                StringaTesto(20) = "RenviFen"
                'file di licenza non leggibile
                StringaTesto(706) = "Licenza non valida"
        End Select

    End Sub

End Module
