''' <summary>
''' Second part of the interface texts: fills Dizionario.StringaTesto1 and Dizionario.TXT_LABEL for
''' Variabili.Language, in the same way as Dizionario.CaricaLabel.
''' </summary>
Public Module Dizionario_1

    ''' <summary>
    ''' English texts first, then the language's own texts over them.
    ''' </summary>
    Public Sub CaricaLabel_1()

        'FormAddGraph
        StringaTesto1(2632) = "Date"
        'MDIStopMonitor
        TXT_LABEL(20) = "Save As"

        Select Case Variabili.Language
            Case "ITA"
                'FormAddGraph
                StringaTesto1(2632) = "Data"
                'MDIStopMonitor
                TXT_LABEL(20) = "Salva con nome"
        End Select

    End Sub

End Module
