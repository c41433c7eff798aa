''' <summary>
''' Holds global state shared by every part of the program, since members of a VB Module are visible
''' without qualification and exist once per process. It covers report branding, document metadata,
''' localized titles, the decimal separator and language, plus two structure arrays for phase inputs
''' and computed values. Fields without an initializer start as Nothing, and both arrays start as
''' Nothing until something sizes them.
''' </summary>
Module Variabili
    'lingua, logo, header e footer report e separatore decimale
    Public path_logo_report As String = ""
    Public header_row_0_header As String = ""
    Public header_row_1_header As String = ""
    Public header_row_2_header As String = ""
    Public header_row_0_footer As String = ""
    ''' <summary>
    ''' These three metadata strings have fixed defaults, unlike the title strings below, which stay
    ''' Nothing until assigned.
    ''' </summary>
    Public document_Info_Title As String = "REPORT"
    Public document_Info_Subject As String = "ISO7933"
    Public document_Info_Author As String = "copyright 2026 - Contoso Instruments - ITALY - www.contoso.example"
    Public titolo_1 As String
    Public titolo_2 As String
    Public titolo_3 As String
    Public titolo_4 As String
    Public titolo_5 As String
    Public titolo_6 As String
    Public titolo_time As String
    Public titolo_data_input As String
    Public titolo_data_result As String
    Public FileNameLogo As String
    Public SeparatoreDecimale As String
    Public Language As String

    Public directoryuser As String = ""

    'visualizzazione risultati e dati di input
    Public fg_view_result As Integer = 0

    'coefficienti per il calcolo
    Public Structure par_phs
        ''' <summary>
        ''' The fields are all Double, including ones whose names suggest yes/no choices, so any
        ''' flag-like value is stored numerically and defaults to 0.0.
        ''' </summary>
        Public durata As Double
        Public temperatura_aria As Double
        Public temperatura_radiante As Double
        Public velocita_aria As Double
        Public umidita_relativa As Double
        Public press_vap As Double
        Public acclimatato As Double
        Public bere As Double
        Public altezza As Double
        Public peso As Double
        Public metabolismo As Double
        Public isolamento_vestiario As Double
        Public postura As Double
        Public indice_permeabilita As Double
        Public pelle_coperta As Double
        Public riflettivita_vestiti As Double
        Public angolo_theta As Double
        Public velocita_cammino As Double
        Public lavoro_meccanico As Double
        Public cammina As Double
        Public direzione_cammino As Double
    End Structure
    ''' <summary>
    ''' par_phs is a value type, so phase_parameters(i).durata = x updates the array in place, while
    ''' copying an element to a local and editing that copy leaves the array unchanged.
    ''' </summary>
    Public phase_parameters As par_phs()
    'dati di uscita PHS
    Public Structure phs_use
        ''' <summary>
        ''' Has the same field names as par_phs except durata, which it lacks: 20 fields against 21.
        ''' </summary>
        Public temperatura_aria As Double
        Public temperatura_radiante As Double
        Public velocita_aria As Double
        Public umidita_relativa As Double
        Public press_vap As Double
        Public acclimatato As Double
        Public bere As Double
        Public altezza As Double
        Public peso As Double
        Public metabolismo As Double
        Public isolamento_vestiario As Double
        Public postura As Double
        Public indice_permeabilita As Double
        Public pelle_coperta As Double
        Public riflettivita_vestiti As Double
        Public angolo_theta As Double
        Public velocita_cammino As Double
        Public lavoro_meccanico As Double
        Public cammina As Double
        Public direzione_cammino As Double
    End Structure
    ''' <summary>
    ''' Same value-type rule as phase_parameters: write through the index, not through a copied
    ''' element.
    ''' </summary>
    Public phs_valori As phs_use()

End Module
