' Holds 150 strings passed in one constructor call and returns each one unchanged through its own
' read-only property. Argument n goes into field m_varxn, and the nth property in file order
' returns m_varxn. Nothing is parsed, trimmed or checked along the way. By name, the properties
' form per-channel blocks of eight, testo and Valore pairs, a few unprefixed groups, and a tail of
' thirteen generically named ones. Callers must pass every argument in exact positional order,
' because all parameters are String and a shifted argument still compiles.
Imports System.ServiceProcess
''' <summary>
''' As far as this file goes, fields are Private, no property has a setter, and the constructor is
''' the only place that assigns them. Since .NET strings are immutable, a value read from an
''' instance never changes later. Despite the class name, nothing here splits or interprets text,
''' and values come back exactly as passed in.
''' </summary>
Public Class wbgtParser
    ''' <summary>
    ''' Fields m_varx1 to m_varx8 back ValoreSNSondaCh1 to ValoreSNSondaCh8, and the channel suffix
    ''' equals the field index: Ch1 reads m_varx1 and Ch8 reads m_varx8. Each field is read by one
    ''' property only, so changing what a field holds affects just that property and its constructor
    ''' slot.
    ''' </summary>
    Private m_varx1 As String
    Private m_varx2 As String
    Private m_varx3 As String
    Private m_varx4 As String
    Private m_varx5 As String
    Private m_varx6 As String
    Private m_varx7 As String
    Private m_varx8 As String
    ''' <summary>
    ''' Fields 9 to 16 back testoCh1 to testoCh8, and the channel-n property reads field 8 + n, so
    ''' testoCh5 returns m_varx13. Inserting a field before this block would shift every later
    ''' index, so fields, parameters, assignments and getters would all need renumbering together.
    ''' </summary>
    Private m_varx9 As String
    Private m_varx10 As String
    Private m_varx11 As String
    Private m_varx12 As String
    Private m_varx13 As String
    Private m_varx14 As String
    Private m_varx15 As String
    Private m_varx16 As String
    ''' <summary>
    ''' Fields 17 to 24 back ValoreDescrizioneSondaCh1 to Ch8, at index 16 + n. Together with the
    ''' blocks at 1–8 and 25–32, the four per-channel values for channel n sit at n, 8 + n, 16 + n
    ''' and 24 + n. For channel 3 that is fields 3, 11, 19 and 27.
    ''' </summary>
    Private m_varx17 As String
    Private m_varx18 As String
    Private m_varx19 As String
    Private m_varx20 As String
    Private m_varx21 As String
    Private m_varx22 As String
    Private m_varx23 As String
    Private m_varx24 As String
    ''' <summary>
    ''' Fields 25 to 32 back ValoreDataCalSondaCh1 to Ch8, at index 24 + n, so channel 8 reads
    ''' m_varx32. Nothing ties the eight channels together, so a caller may fill some channels and
    ''' pass empty strings or Nothing for others, and each property returns whatever it received.
    ''' </summary>
    Private m_varx25 As String
    Private m_varx26 As String
    Private m_varx27 As String
    Private m_varx28 As String
    Private m_varx29 As String
    Private m_varx30 As String
    Private m_varx31 As String
    Private m_varx32 As String
    ''' <summary>
    ''' Fields 33 to 36 have no channel suffix and are read by testoCanaleIngresso,
    ''' testoDescrizioneSonde, testoDataCalSonda and testoSNSonda. Their order differs from the
    ''' channel blocks: the single SNSonda property comes last at 36, while the per-channel SN block
    ''' comes first at 1–8.
    ''' </summary>
    Private m_varx33 As String
    Private m_varx34 As String
    Private m_varx35 As String
    Private m_varx36 As String
    ''' <summary>
    ''' Fields 37 to 45 start with the lone testoDataRilievo at 37. Four pairs follow, each with the
    ''' testo name at an even index and the Valore name at the next odd one: DataInizio 38/39,
    ''' OraInizio 40/41, DataFine 42/43, OraFine 44/45.
    ''' </summary>
    Private m_varx37 As String
    Private m_varx38 As String
    Private m_varx39 As String
    Private m_varx40 As String
    Private m_varx41 As String
    Private m_varx42 As String
    Private m_varx43 As String
    Private m_varx44 As String
    Private m_varx45 As String
    ''' <summary>
    ''' Field 46 is read by testoSedeIndagine, which has no Valore partner. This single label breaks
    ''' the alternation, so the pairs that start at 47 put testo at odd indexes.
    ''' </summary>
    Private m_varx46 As String
    ''' <summary>
    ''' Fields 47 to 62 form eight client pairs, with testo at an odd index and Valore at the next
    ''' even one: Ditta 47/48, Indirizzo 49/50, Citta 51/52, Prov 53/54, Stato 55/56, Referente
    ''' 57/58, TelFax 59/60, Email 61/62. In every pair starting at field k, the value is at k + 1.
    ''' </summary>
    Private m_varx47 As String
    Private m_varx48 As String
    Private m_varx49 As String
    Private m_varx50 As String
    Private m_varx51 As String
    Private m_varx52 As String
    Private m_varx53 As String
    Private m_varx54 As String
    Private m_varx55 As String
    Private m_varx56 As String
    Private m_varx57 As String
    Private m_varx58 As String
    Private m_varx59 As String
    Private m_varx60 As String
    Private m_varx61 As String
    Private m_varx62 As String
    ''' <summary>
    ''' Field 63 (testoAutoreRapporto) is a lone label, and it flips the parity again. Fields 64 to
    ''' 79 hold eight Autore pairs with testo at even and Valore at odd indexes, from Ditta 64/65 to
    ''' Email 78/79. These are the same eight names in the same order as the client block, each
    ''' index 17 higher.
    ''' </summary>
    Private m_varx63 As String
    Private m_varx64 As String
    Private m_varx65 As String
    Private m_varx66 As String
    Private m_varx67 As String
    Private m_varx68 As String
    Private m_varx69 As String
    Private m_varx70 As String
    Private m_varx71 As String
    Private m_varx72 As String
    Private m_varx73 As String
    Private m_varx74 As String
    Private m_varx75 As String
    Private m_varx76 As String
    Private m_varx77 As String
    Private m_varx78 As String
    Private m_varx79 As String
    ''' <summary>
    ''' Fields 80 to 85 use neither prefix. Redatto, DataRedatto and FirmaRedatto sit at 80–82, then
    ''' VerificatoApprovato, DataVerificatoApprovato and FirmaVerificatoApprovato at 83–85: two
    ''' triples of the same shape, three indexes apart.
    ''' </summary>
    Private m_varx80 As String
    Private m_varx81 As String
    Private m_varx82 As String
    Private m_varx83 As String
    Private m_varx84 As String
    Private m_varx85 As String
    ''' <summary>
    ''' Field 86 is the lone testoStrumentazioneUtilizzata. Fields 87 to 96 are five testo/Valore
    ''' pairs with testo at the odd index: CodiceStrumento 87/88, VersFirm 89/90, DataFirm 91/92, SN
    ''' 93/94, CodUtente 95/96.
    ''' </summary>
    Private m_varx86 As String
    Private m_varx87 As String
    Private m_varx88 As String
    Private m_varx89 As String
    Private m_varx90 As String
    Private m_varx91 As String
    Private m_varx92 As String
    Private m_varx93 As String
    Private m_varx94 As String
    Private m_varx95 As String
    Private m_varx96 As String
    ''' <summary>
    ''' Field 97 (testoSondeUtilizzate) stands alone, and fields 98 and 99 are the DescrizioneLuogo
    ''' label and value pair.
    ''' </summary>
    Private m_varx97 As String
    Private m_varx98 As String
    Private m_varx99 As String
    ''' <summary>
    ''' Fields 100 to 104 do not alternate. After the lone testoAbbigliamento at 100, two labels at
    ''' 101 and 102 come before two values at 103 and 104. So the label at 101 + k matches by name
    ''' the value at 103 + k; for example, 102 goes with 104.
    ''' </summary>
    Private m_varx100 As String
    Private m_varx101 As String
    Private m_varx102 As String
    Private m_varx103 As String
    Private m_varx104 As String
    ''' <summary>
    ''' Fields 105 to 112 hold a lone testoAttivita at 105, three labels at 106–108 and four values
    ''' at 109–112. The single testoEnTermMet at 107 matches by name two values,
    ''' ValoreEnTermMetabolicaMet at 110 and ValoreEnTermMetabolicaWm2 at 111, so this group has
    ''' unequal numbers of labels and values.
    ''' </summary>
    Private m_varx105 As String
    Private m_varx106 As String
    Private m_varx107 As String
    Private m_varx108 As String
    Private m_varx109 As String
    Private m_varx110 As String
    Private m_varx111 As String
    Private m_varx112 As String
    ''' <summary>
    ''' Field 113 (testoAndamentoGrafico) stands alone. Fields 114 to 121 repeat the four date and
    ''' time pairs of fields 38–45 with a Grafico suffix, each 76 indexes higher, with testo even
    ''' and Valore odd, from DataInizioGrafico 114/115 to OraFineGrafico 120/121.
    ''' </summary>
    Private m_varx113 As String
    Private m_varx114 As String
    Private m_varx115 As String
    Private m_varx116 As String
    Private m_varx117 As String
    Private m_varx118 As String
    Private m_varx119 As String
    Private m_varx120 As String
    Private m_varx121 As String
    ''' <summary>
    ''' Fields 122 and 123 are the FrequenzaAcquisizione label and value pair.
    ''' </summary>
    Private m_varx122 As String
    Private m_varx123 As String
    ''' <summary>
    ''' Fields 124 to 126 are three labels with no values: testoIndicazioniMisure,
    ''' testoDescrizioneIndicazioniMisure and testoValMedioIndicazioniMisure. Three Misura pairs
    ''' follow at 127/128, 129/130 and 131/132.
    ''' </summary>
    Private m_varx124 As String
    Private m_varx125 As String
    Private m_varx126 As String
    Private m_varx127 As String
    Private m_varx128 As String
    Private m_varx129 As String
    Private m_varx130 As String
    Private m_varx131 As String
    Private m_varx132 As String
    ''' <summary>
    ''' Field 133 is the lone testoRisultatoGlobale. Fields 134/135 and 136/137 are the Risultato1
    ''' and Risultato2 pairs, the last fields with descriptive property names.
    ''' </summary>
    Private m_varx133 As String
    Private m_varx134 As String
    Private m_varx135 As String
    Private m_varx136 As String
    Private m_varx137 As String
    ''' <summary>
    ''' Fields 138 to 150, thirteen in all, are exposed only through properties named Variabile_138
    ''' to Variabile_150. Each numeric suffix equals the field index, so m_varx144 is read by
    ''' Variabile_144.
    ''' </summary>
    Private m_varx138 As String
    Private m_varx139 As String
    Private m_varx140 As String
    Private m_varx141 As String
    Private m_varx142 As String
    Private m_varx143 As String
    Private m_varx144 As String
    Private m_varx145 As String
    Private m_varx146 As String
    Private m_varx147 As String
    Private m_varx148 As String
    Private m_varx149 As String
    ''' <summary>
    ''' m_varx150 is the highest index. Its value comes only from the last constructor parameter,
    ''' variabile150, and Variabile_150 is its only reader.
    ''' </summary>
    Private m_varx150 As String

    ''' <summary>
    ''' Takes all 150 values at once and stores argument n in field n with no checks, so Nothing,
    ''' empty strings and repeated values are all kept as given. Every parameter is required and
    ''' typed String, so shifting one argument by a position still compiles but moves every later
    ''' value into the wrong property. VB named arguments such as variabile47:=x bind by name
    ''' instead of position. This file declares no other constructor, and VB generates no
    ''' parameterless one once a constructor exists.
    ''' </summary>
    Public Sub New _
    (ByVal variabile1 As String, _
     ByVal variabile2 As String, _
     ByVal variabile3 As String, _
     ByVal variabile4 As String, _
     ByVal variabile5 As String, _
     ByVal variabile6 As String, _
     ByVal variabile7 As String, _
     ByVal variabile8 As String, _
     ByVal variabile9 As String, _
     ByVal variabile10 As String, _
     ByVal variabile11 As String, _
     ByVal variabile12 As String, _
     ByVal variabile13 As String, _
     ByVal variabile14 As String, _
     ByVal variabile15 As String, _
     ByVal variabile16 As String, _
     ByVal variabile17 As String, _
     ByVal variabile18 As String, _
     ByVal variabile19 As String, _
     ByVal variabile20 As String, _
     ByVal variabile21 As String, _
     ByVal variabile22 As String, _
     ByVal variabile23 As String, _
     ByVal variabile24 As String, _
     ByVal variabile25 As String, _
     ByVal variabile26 As String, _
     ByVal variabile27 As String, _
     ByVal variabile28 As String, _
     ByVal variabile29 As String, _
     ByVal variabile30 As String, _
     ByVal variabile31 As String, _
     ByVal variabile32 As String, _
     ByVal variabile33 As String, _
     ByVal variabile34 As String, _
     ByVal variabile35 As String, _
     ByVal variabile36 As String, _
     ByVal variabile37 As String, _
     ByVal variabile38 As String, _
     ByVal variabile39 As String, _
     ByVal variabile40 As String, _
     ByVal variabile41 As String, _
     ByVal variabile42 As String, _
     ByVal variabile43 As String, _
     ByVal variabile44 As String, _
     ByVal variabile45 As String, _
     ByVal variabile46 As String, _
     ByVal variabile47 As String, _
     ByVal variabile48 As String, _
     ByVal variabile49 As String, _
     ByVal variabile50 As String, _
     ByVal variabile51 As String, _
     ByVal variabile52 As String, _
     ByVal variabile53 As String, _
     ByVal variabile54 As String, _
     ByVal variabile55 As String, _
     ByVal variabile56 As String, _
     ByVal variabile57 As String, _
     ByVal variabile58 As String, _
     ByVal variabile59 As String, _
     ByVal variabile60 As String, _
     ByVal variabile61 As String, _
     ByVal variabile62 As String, _
     ByVal variabile63 As String, _
     ByVal variabile64 As String, _
     ByVal variabile65 As String, _
     ByVal variabile66 As String, _
     ByVal variabile67 As String, _
     ByVal variabile68 As String, _
     ByVal variabile69 As String, _
     ByVal variabile70 As String, _
     ByVal variabile71 As String, _
     ByVal variabile72 As String, _
     ByVal variabile73 As String, _
     ByVal variabile74 As String, _
     ByVal variabile75 As String, _
     ByVal variabile76 As String, _
     ByVal variabile77 As String, _
     ByVal variabile78 As String, _
     ByVal variabile79 As String, _
     ByVal variabile80 As String, _
     ByVal variabile81 As String, _
     ByVal variabile82 As String, _
     ByVal variabile83 As String, _
     ByVal variabile84 As String, _
     ByVal variabile85 As String, _
     ByVal variabile86 As String, _
     ByVal variabile87 As String, _
     ByVal variabile88 As String, _
     ByVal variabile89 As String, _
     ByVal variabile90 As String, _
     ByVal variabile91 As String, _
     ByVal variabile92 As String, _
     ByVal variabile93 As String, _
     ByVal variabile94 As String, _
     ByVal variabile95 As String, _
     ByVal variabile96 As String, _
     ByVal variabile97 As String, _
     ByVal variabile98 As String, _
     ByVal variabile99 As String, _
     ByVal variabile100 As String, _
     ByVal variabile101 As String, _
     ByVal variabile102 As String, _
     ByVal variabile103 As String, _
     ByVal variabile104 As String, _
     ByVal variabile105 As String, _
     ByVal variabile106 As String, _
     ByVal variabile107 As String, _
     ByVal variabile108 As String, _
     ByVal variabile109 As String, _
     ByVal variabile110 As String, _
     ByVal variabile111 As String, _
     ByVal variabile112 As String, _
     ByVal variabile113 As String, _
     ByVal variabile114 As String, _
     ByVal variabile115 As String, _
     ByVal variabile116 As String, _
     ByVal variabile117 As String, _
     ByVal variabile118 As String, _
     ByVal variabile119 As String, _
     ByVal variabile120 As String, _
     ByVal variabile121 As String, _
     ByVal variabile122 As String, _
     ByVal variabile123 As String, _
     ByVal variabile124 As String, _
     ByVal variabile125 As String, _
     ByVal variabile126 As String, _
     ByVal variabile127 As String, _
     ByVal variabile128 As String, _
     ByVal variabile129 As String, _
     ByVal variabile130 As String, _
     ByVal variabile131 As String, _
     ByVal variabile132 As String, _
     ByVal variabile133 As String, _
     ByVal variabile134 As String, _
     ByVal variabile135 As String, _
     ByVal variabile136 As String, _
     ByVal variabile137 As String, _
     ByVal variabile138 As String, _
     ByVal variabile139 As String, _
     ByVal variabile140 As String, _
     ByVal variabile141 As String, _
     ByVal variabile142 As String, _
     ByVal variabile143 As String, _
     ByVal variabile144 As String, _
     ByVal variabile145 As String, _
     ByVal variabile146 As String, _
     ByVal variabile147 As String, _
     ByVal variabile148 As String, _
     ByVal variabile149 As String, _
     ByVal variabile150 As String)

        ' The assignments run in index order from 1 to 150. Each one writes a distinct field from
        ' its own parameter, so their order has no effect on the result. ByVal on a String copies
        ' the reference, so if the caller later rebinds its own variable, the stored value does
        ' not change.
        Me.m_varx1 = variabile1
        Me.m_varx2 = variabile2
        Me.m_varx3 = variabile3
        Me.m_varx4 = variabile4
        Me.m_varx5 = variabile5
        Me.m_varx6 = variabile6
        Me.m_varx7 = variabile7
        Me.m_varx8 = variabile8
        ' Parameter 9 starts the testoCh block. The argument for channel n of that block must be
        ' passed in position 8 + n, for example position 12 for testoCh4.
        Me.m_varx9 = variabile9
        Me.m_varx10 = variabile10
        Me.m_varx11 = variabile11
        Me.m_varx12 = variabile12
        Me.m_varx13 = variabile13
        Me.m_varx14 = variabile14
        Me.m_varx15 = variabile15
        Me.m_varx16 = variabile16
        Me.m_varx17 = variabile17
        Me.m_varx18 = variabile18
        Me.m_varx19 = variabile19
        Me.m_varx20 = variabile20
        Me.m_varx21 = variabile21
        Me.m_varx22 = variabile22
        Me.m_varx23 = variabile23
        Me.m_varx24 = variabile24
        Me.m_varx25 = variabile25
        Me.m_varx26 = variabile26
        Me.m_varx27 = variabile27
        Me.m_varx28 = variabile28
        Me.m_varx29 = variabile29
        Me.m_varx30 = variabile30
        Me.m_varx31 = variabile31
        Me.m_varx32 = variabile32
        ' Parameters 33 to 36 fill the four unsuffixed properties. A caller with only per-channel
        ' data must still pass something, even Nothing, in each of these positions.
        Me.m_varx33 = variabile33
        Me.m_varx34 = variabile34
        Me.m_varx35 = variabile35
        Me.m_varx36 = variabile36
        Me.m_varx37 = variabile37
        Me.m_varx38 = variabile38
        Me.m_varx39 = variabile39
        Me.m_varx40 = variabile40
        Me.m_varx41 = variabile41
        Me.m_varx42 = variabile42
        Me.m_varx43 = variabile43
        Me.m_varx44 = variabile44
        Me.m_varx45 = variabile45
        Me.m_varx46 = variabile46
        ' Position 47 begins the client pairs, with odd positions carrying testo values and even
        ' positions the Valore ones. Passing a pair in reverse order swaps label and value without
        ' any error.
        Me.m_varx47 = variabile47
        Me.m_varx48 = variabile48
        Me.m_varx49 = variabile49
        Me.m_varx50 = variabile50
        Me.m_varx51 = variabile51
        Me.m_varx52 = variabile52
        Me.m_varx53 = variabile53
        Me.m_varx54 = variabile54
        Me.m_varx55 = variabile55
        Me.m_varx56 = variabile56
        Me.m_varx57 = variabile57
        Me.m_varx58 = variabile58
        Me.m_varx59 = variabile59
        Me.m_varx60 = variabile60
        Me.m_varx61 = variabile61
        Me.m_varx62 = variabile62
        Me.m_varx63 = variabile63
        ' From position 64 the Autore pairs flip parity and put testo on even positions. An
        ' argument list built with the client block's odd/even rule would misplace every one of
        ' them.
        Me.m_varx64 = variabile64
        Me.m_varx65 = variabile65
        Me.m_varx66 = variabile66
        Me.m_varx67 = variabile67
        Me.m_varx68 = variabile68
        Me.m_varx69 = variabile69
        Me.m_varx70 = variabile70
        Me.m_varx71 = variabile71
        Me.m_varx72 = variabile72
        Me.m_varx73 = variabile73
        Me.m_varx74 = variabile74
        Me.m_varx75 = variabile75
        Me.m_varx76 = variabile76
        Me.m_varx77 = variabile77
        Me.m_varx78 = variabile78
        Me.m_varx79 = variabile79
        ' Positions 80 to 85 are the two unprefixed triples. They have no testo/Valore pairing, so
        ' any pair-based mapping on the caller's side does not apply to them.
        Me.m_varx80 = variabile80
        Me.m_varx81 = variabile81
        Me.m_varx82 = variabile82
        Me.m_varx83 = variabile83
        Me.m_varx84 = variabile84
        Me.m_varx85 = variabile85
        Me.m_varx86 = variabile86
        Me.m_varx87 = variabile87
        Me.m_varx88 = variabile88
        Me.m_varx89 = variabile89
        Me.m_varx90 = variabile90
        Me.m_varx91 = variabile91
        Me.m_varx92 = variabile92
        Me.m_varx93 = variabile93
        Me.m_varx94 = variabile94
        Me.m_varx95 = variabile95
        Me.m_varx96 = variabile96
        Me.m_varx97 = variabile97
        Me.m_varx98 = variabile98
        Me.m_varx99 = variabile99
        Me.m_varx100 = variabile100
        Me.m_varx101 = variabile101
        Me.m_varx102 = variabile102
        Me.m_varx103 = variabile103
        Me.m_varx104 = variabile104
        Me.m_varx105 = variabile105
        ' Positions 106 to 112 hold three labels followed by four values. This is the one stretch
        ' where labels and values differ in number.
        Me.m_varx106 = variabile106
        Me.m_varx107 = variabile107
        Me.m_varx108 = variabile108
        Me.m_varx109 = variabile109
        Me.m_varx110 = variabile110
        Me.m_varx111 = variabile111
        Me.m_varx112 = variabile112
        Me.m_varx113 = variabile113
        Me.m_varx114 = variabile114
        Me.m_varx115 = variabile115
        Me.m_varx116 = variabile116
        Me.m_varx117 = variabile117
        Me.m_varx118 = variabile118
        Me.m_varx119 = variabile119
        Me.m_varx120 = variabile120
        Me.m_varx121 = variabile121
        Me.m_varx122 = variabile122
        Me.m_varx123 = variabile123
        Me.m_varx124 = variabile124
        Me.m_varx125 = variabile125
        Me.m_varx126 = variabile126
        Me.m_varx127 = variabile127
        Me.m_varx128 = variabile128
        Me.m_varx129 = variabile129
        Me.m_varx130 = variabile130
        Me.m_varx131 = variabile131
        Me.m_varx132 = variabile132
        Me.m_varx133 = variabile133
        Me.m_varx134 = variabile134
        Me.m_varx135 = variabile135
        Me.m_varx136 = variabile136
        Me.m_varx137 = variabile137
        ' From position 138 on, values come back only through Variabile_138 onward. The property
        ' names give no hint of content, so the caller's argument order is the only record of what
        ' each one holds.
        Me.m_varx138 = variabile138
        Me.m_varx139 = variabile139
        Me.m_varx140 = variabile140
        Me.m_varx141 = variabile141
        Me.m_varx142 = variabile142
        Me.m_varx143 = variabile143
        Me.m_varx144 = variabile144
        Me.m_varx145 = variabile145
        Me.m_varx146 = variabile146
        Me.m_varx147 = variabile147
        Me.m_varx148 = variabile148
        Me.m_varx149 = variabile149
        ' The constructor never hands Me to other code, so no reader can see a partly filled
        ' instance. Once New returns, all 150 fields hold their final values.
        Me.m_varx150 = variabile150


    End Sub

    ''' <summary>
    ''' ValoreSNSondaCh1 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreSNSondaCh1() As String
        Get
            ' Every getter in this file returns its field directly, with no formatting or
            ' fallback. An argument passed as Nothing comes back as Nothing, and calling .Length
            ' on it throws NullReferenceException.
            Return m_varx1
        End Get
    End Property
    ''' <summary>
    ''' ValoreSNSondaCh2 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreSNSondaCh2() As String
        Get
            Return m_varx2
        End Get
    End Property
    ''' <summary>
    ''' ValoreSNSondaCh3 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreSNSondaCh3() As String
        Get
            Return m_varx3
        End Get
    End Property
    ''' <summary>
    ''' ValoreSNSondaCh4 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreSNSondaCh4() As String
        Get
            Return m_varx4
        End Get
    End Property
    ''' <summary>
    ''' ValoreSNSondaCh5 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreSNSondaCh5() As String
        Get
            Return m_varx5
        End Get
    End Property
    ''' <summary>
    ''' ValoreSNSondaCh6 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreSNSondaCh6() As String
        Get
            Return m_varx6
        End Get
    End Property
    ''' <summary>
    ''' ValoreSNSondaCh7 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreSNSondaCh7() As String
        Get
            Return m_varx7
        End Get
    End Property

    ''' <summary>
    ''' ValoreSNSondaCh8 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreSNSondaCh8() As String
        Get
            ' Channel 8 is the last in each per-channel group, and there is no index-based
            ' accessor. Reading a channel chosen at run time means choosing among these eight
            ' properties by name.
            Return m_varx8
        End Get
    End Property
    ''' <summary>
    ''' testoCh1 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoCh1() As String
        Get
            ' This getter returns field 9, not field 1, because the testoCh family is offset by 8
            ' from the SN family. Outside fields 1–8, a property's channel number does not equal
            ' its field number.
            Return m_varx9
        End Get
    End Property
    ''' <summary>
    ''' testoCh2 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoCh2() As String
        Get
            Return m_varx10
        End Get
    End Property
    ''' <summary>
    ''' testoCh3 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoCh3() As String
        Get
            Return m_varx11
        End Get
    End Property
    ''' <summary>
    ''' testoCh4 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoCh4() As String
        Get
            Return m_varx12
        End Get
    End Property
    ''' <summary>
    ''' testoCh5 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoCh5() As String
        Get
            Return m_varx13
        End Get
    End Property
    ''' <summary>
    ''' testoCh6 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoCh6() As String
        Get
            Return m_varx14
        End Get
    End Property
    ''' <summary>
    ''' testoCh7 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoCh7() As String
        Get
            Return m_varx15
        End Get
    End Property
    ''' <summary>
    ''' testoCh8 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoCh8() As String
        Get
            Return m_varx16
        End Get
    End Property
    ''' <summary>
    ''' ValoreDescrizioneSondaCh1 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDescrizioneSondaCh1() As String
        Get
            ' Returns field 17, which is 16 + 1. The same channel's SN and DataCal values are at
            ' fields 1 and 25.
            Return m_varx17
        End Get
    End Property
    ''' <summary>
    ''' ValoreDescrizioneSondaCh2 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDescrizioneSondaCh2() As String
        Get
            Return m_varx18
        End Get
    End Property
    ''' <summary>
    ''' ValoreDescrizioneSondaCh3 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDescrizioneSondaCh3() As String
        Get
            Return m_varx19
        End Get
    End Property
    ''' <summary>
    ''' ValoreDescrizioneSondaCh4 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDescrizioneSondaCh4() As String
        Get
            Return m_varx20
        End Get
    End Property
    ''' <summary>
    ''' ValoreDescrizioneSondaCh5 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDescrizioneSondaCh5() As String
        Get
            Return m_varx21
        End Get
    End Property
    ''' <summary>
    ''' ValoreDescrizioneSondaCh6 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDescrizioneSondaCh6() As String
        Get
            Return m_varx22
        End Get
    End Property
    ''' <summary>
    ''' ValoreDescrizioneSondaCh7 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDescrizioneSondaCh7() As String
        Get
            Return m_varx23
        End Get
    End Property
    ''' <summary>
    ''' ValoreDescrizioneSondaCh8 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDescrizioneSondaCh8() As String
        Get
            Return m_varx24
        End Get
    End Property
    ''' <summary>
    ''' ValoreDataCalSondaCh1 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDataCalSondaCh1() As String
        Get
            ' Returns field 25, which is 24 + 1. The value is held as a String with no date
            ' parsing, so it comes back in whatever text format the caller used.
            Return m_varx25
        End Get
    End Property
    ''' <summary>
    ''' ValoreDataCalSondaCh2 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDataCalSondaCh2() As String
        Get
            Return m_varx26
        End Get
    End Property
    ''' <summary>
    ''' ValoreDataCalSondaCh3 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDataCalSondaCh3() As String
        Get
            Return m_varx27
        End Get
    End Property
    ''' <summary>
    ''' ValoreDataCalSondaCh4 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDataCalSondaCh4() As String
        Get
            Return m_varx28
        End Get
    End Property
    ''' <summary>
    ''' ValoreDataCalSondaCh5 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDataCalSondaCh5() As String
        Get
            Return m_varx29
        End Get
    End Property
    ''' <summary>
    ''' ValoreDataCalSondaCh6 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDataCalSondaCh6() As String
        Get
            Return m_varx30
        End Get
    End Property
    ''' <summary>
    ''' ValoreDataCalSondaCh7 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDataCalSondaCh7() As String
        Get
            Return m_varx31
        End Get
    End Property
    ''' <summary>
    ''' ValoreDataCalSondaCh8 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDataCalSondaCh8() As String
        Get
            Return m_varx32
        End Get
    End Property
    ''' <summary>
    ''' testoCanaleIngresso dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoCanaleIngresso() As String
        Get
            ' testoCanaleIngresso reads field 33, the first of the four unsuffixed properties that
            ' follow the channel blocks.
            Return m_varx33
        End Get
    End Property
    ''' <summary>
    ''' testoDescrizioneSonde dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoDescrizioneSonde() As String
        Get
            Return m_varx34
        End Get
    End Property
    ''' <summary>
    ''' testoDataCalSonda dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoDataCalSonda() As String
        Get
            Return m_varx35
        End Get
    End Property
    ''' <summary>
    ''' testoSNSonda dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoSNSonda() As String
        Get
            Return m_varx36
        End Get
    End Property
    ''' <summary>
    ''' testoDataRilievo dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoDataRilievo() As String
        Get
            Return m_varx37
        End Get
    End Property
    ''' <summary>
    ''' testoDataInizio dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoDataInizio() As String
        Get
            Return m_varx38
        End Get
    End Property
    ''' <summary>
    ''' ValoreDataInizio dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDataInizio() As String
        Get
            ' Like every field, this date is a plain string. Nothing checks that field 39 holds a
            ' valid date or that it comes before ValoreDataFine at field 43.
            Return m_varx39
        End Get
    End Property
    ''' <summary>
    ''' testoOraInizio dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoOraInizio() As String
        Get
            Return m_varx40
        End Get
    End Property
    ''' <summary>
    ''' ValoreOraInizio dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreOraInizio() As String
        Get
            Return m_varx41
        End Get
    End Property
    ''' <summary>
    ''' testoDataFine dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoDataFine() As String
        Get
            Return m_varx42
        End Get
    End Property
    ''' <summary>
    ''' ValoreDataFine dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDataFine() As String
        Get
            Return m_varx43
        End Get
    End Property
    ''' <summary>
    ''' TestoOraFine dalla catena aperta
    ''' </summary>
    Public ReadOnly Property TestoOraFine() As String
        Get
            Return m_varx44
        End Get
    End Property
    ''' <summary>
    ''' ValoreOraFine dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreOraFine() As String
        Get
            Return m_varx45
        End Get
    End Property
    ''' <summary>
    ''' The only property among fields 1–137 without a summary comment; it reads field 46 like every
    ''' other getter.
    ''' </summary>
    Public ReadOnly Property testoSedeIndagine() As String
        Get
            Return m_varx46
        End Get
    End Property

    ''' <summary>
    ''' TestoDittaCliente dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoDittaCliente() As String
        Get
            ' Start of the client pairs; its value partner, ValoreDittaCliente, reads the next
            ' field, 48.
            Return m_varx47
        End Get
    End Property

    ''' <summary>
    ''' ValoreDittaCliente dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDittaCliente() As String
        Get
            Return m_varx48
        End Get
    End Property
    ''' <summary>
    ''' testoIndirizzoCliente dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoIndirizzoCliente() As String
        Get
            Return m_varx49
        End Get
    End Property
    ''' <summary>
    ''' ValoreIndirizzoCliente dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreIndirizzoCliente() As String
        Get
            Return m_varx50
        End Get
    End Property
    ''' <summary>
    ''' TestoCittaCliente dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoCittaCliente() As String
        Get
            Return m_varx51
        End Get
    End Property
    ''' <summary>
    ''' ValoreCittaCliente dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreCittaCliente() As String
        Get
            Return m_varx52
        End Get
    End Property
    ''' <summary>
    ''' TestoProvCliente dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoProvCliente() As String
        Get
            Return m_varx53
        End Get
    End Property
    ''' <summary>
    ''' ValoreProvCliente dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreProvCliente() As String
        Get
            Return m_varx54
        End Get
    End Property
    ''' <summary>
    ''' testoStatoCliente dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoStatoCliente() As String
        Get
            Return m_varx55
        End Get
    End Property
    ''' <summary>
    ''' ValoreStatoCliente dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreStatoCliente() As String
        Get
            Return m_varx56
        End Get
    End Property
    ''' <summary>
    ''' TestoReferenteCliente dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoReferenteCliente() As String
        Get
            Return m_varx57
        End Get
    End Property
    ''' <summary>
    ''' ValoreReferenteCliente dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreReferenteCliente() As String
        Get
            Return m_varx58
        End Get
    End Property
    ''' <summary>
    ''' testoTelFaxCliente dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoTelFaxCliente() As String
        Get
            Return m_varx59
        End Get
    End Property
    ''' <summary>
    ''' ValoreTelFaxCliente dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreTelFaxCliente() As String
        Get
            Return m_varx60
        End Get
    End Property
    ''' <summary>
    ''' TestoEmailCliente dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoEmailCliente() As String
        Get
            Return m_varx61
        End Get
    End Property
    ''' <summary>
    ''' ValoreEmailCliente dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreEmailCliente() As String
        Get
            Return m_varx62
        End Get
    End Property
    ''' <summary>
    ''' TestoAutoreRapporto dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoAutoreRapporto() As String
        Get
            ' Reads field 63, the lone label that makes the Autore pairs below start at an even
            ' index.
            Return m_varx63
        End Get
    End Property
    ''' <summary>
    ''' testoDittaAutore dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoDittaAutore() As String
        Get
            ' Field 64 is 17 above testoDittaCliente at 47, and every Autore property is its
            ' client counterpart plus 17. For example, ValoreEmailAutore reads 79, which is
            ' ValoreEmailCliente's 62 + 17.
            Return m_varx64
        End Get
    End Property
    ''' <summary>
    ''' ValoreDittaAutore dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDittaAutore() As String
        Get
            Return m_varx65
        End Get
    End Property
    ''' <summary>
    ''' testoIndirizzoAutore dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoIndirizzoAutore() As String
        Get
            Return m_varx66
        End Get
    End Property
    ''' <summary>
    ''' ValoreIndirizzoAutore dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreIndirizzoAutore() As String
        Get
            Return m_varx67
        End Get
    End Property
    ''' <summary>
    ''' TestoCittaAutore dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoCittaAutore() As String
        Get
            Return m_varx68
        End Get
    End Property
    ''' <summary>
    ''' ValoreCittaAutore dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreCittaAutore() As String
        Get
            Return m_varx69
        End Get
    End Property
    ''' <summary>
    ''' TestoProvAutore dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoProvAutore() As String
        Get
            Return m_varx70
        End Get
    End Property
    ''' <summary>
    ''' ValoreProvAutore dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreProvAutore() As String
        Get
            Return m_varx71
        End Get
    End Property
    ''' <summary>
    ''' TestoStatoAutore dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoStatoAutore() As String
        Get
            Return m_varx72
        End Get
    End Property
    ''' <summary>
    ''' ValoreStatoAutore dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreStatoAutore() As String
        Get
            Return m_varx73
        End Get
    End Property
    ''' <summary>
    ''' TestoReferenteAutore dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoReferenteAutore() As String
        Get
            Return m_varx74
        End Get
    End Property
    ''' <summary>
    ''' ValoreReferenteAutore dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreReferenteAutore() As String
        Get
            Return m_varx75
        End Get
    End Property
    ''' <summary>
    ''' TestoTelFaxAutore dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoTelFaxAutore() As String
        Get
            Return m_varx76
        End Get
    End Property
    ''' <summary>
    ''' ValoreTelFaxAutore dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreTelFaxAutore() As String
        Get
            Return m_varx77
        End Get
    End Property
    ''' <summary>
    ''' TestoEmailAutore dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoEmailAutore() As String
        Get
            Return m_varx78
        End Get
    End Property
    ''' <summary>
    ''' ValoreEmailAutore dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreEmailAutore() As String
        Get
            Return m_varx79
        End Get
    End Property
    ''' <summary>
    ''' Redatto dalla catena aperta
    ''' </summary>
    Public ReadOnly Property Redatto() As String
        Get
            ' Redatto, DataRedatto and FirmaRedatto read 80, 81 and 82, and the
            ' VerificatoApprovato trio reads 83, 84 and 85. Each member of the second trio is its
            ' first-trio counterpart plus 3.
            Return m_varx80
        End Get
    End Property
    ''' <summary>
    ''' DataRedatto dalla catena aperta
    ''' </summary>
    Public ReadOnly Property DataRedatto() As String
        Get
            Return m_varx81
        End Get
    End Property
    ''' <summary>
    ''' FirmaRedatto dalla catena aperta
    ''' </summary>
    Public ReadOnly Property FirmaRedatto() As String
        Get
            Return m_varx82
        End Get
    End Property
    ''' <summary>
    ''' VerificatoApprovato dalla catena aperta
    ''' </summary>
    Public ReadOnly Property VerificatoApprovato() As String
        Get
            Return m_varx83
        End Get
    End Property
    ''' <summary>
    ''' DataVerificatoApprovato dalla catena aperta
    ''' </summary>
    Public ReadOnly Property DataVerificatoApprovato() As String
        Get
            Return m_varx84
        End Get
    End Property
    ''' <summary>
    ''' FirmaVerificatoApprovato dalla catena aperta
    ''' </summary>
    Public ReadOnly Property FirmaVerificatoApprovato() As String
        Get
            Return m_varx85
        End Get
    End Property
    ''' <summary>
    ''' TestoStrumentazioneUtilizzata dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoStrumentazioneUtilizzata() As String
        Get
            ' A lone label; the five pairs after it start on the odd index 87.
            Return m_varx86
        End Get
    End Property
    ''' <summary>
    ''' TestoCodiceStrumento dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoCodiceStrumento() As String
        Get
            Return m_varx87
        End Get
    End Property
    ''' <summary>
    ''' ValoreCodiceStrumento dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreCodiceStrumento() As String
        Get
            Return m_varx88
        End Get
    End Property
    ''' <summary>
    ''' TestoVersFirm dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoVersFirm() As String
        Get
            Return m_varx89
        End Get
    End Property
    ''' <summary>
    ''' ValoreVersFirm dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreVersFirm() As String
        Get
            Return m_varx90
        End Get
    End Property
    ''' <summary>
    ''' TestoDataFirm dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoDataFirm() As String
        Get
            Return m_varx91
        End Get
    End Property
    ''' <summary>
    ''' ValoreDataFirm dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDataFirm() As String
        Get
            Return m_varx92
        End Get
    End Property
    ''' <summary>
    ''' testoSN dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoSN() As String
        Get
            Return m_varx93
        End Get
    End Property
    ''' <summary>
    ''' ValoreSN dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreSN() As String
        Get
            Return m_varx94
        End Get
    End Property
    ''' <summary>
    ''' TestoCodUtente dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoCodUtente() As String
        Get
            Return m_varx95
        End Get
    End Property
    ''' <summary>
    ''' ValoreCodUtente dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreCodUtente() As String
        Get
            Return m_varx96
        End Get
    End Property
    ''' <summary>
    ''' TestoSondeUtilizzate dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoSondeUtilizzate() As String
        Get
            ' Reads field 97, a label with no Valore partner, so the DescrizioneLuogo pair that
            ' follows starts at 98.
            Return m_varx97
        End Get
    End Property
    ''' <summary>
    ''' TestoDescrizioneLuogo dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoDescrizioneLuogo() As String
        Get
            Return m_varx98
        End Get
    End Property
    ''' <summary>
    ''' ValoreDescrizioneLuogo dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDescrizioneLuogo() As String
        Get
            Return m_varx99
        End Get
    End Property
    ''' <summary>
    ''' testoAbbigliamento dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoAbbigliamento() As String
        Get
            Return m_varx100
        End Get
    End Property
    ''' <summary>
    ''' TestoDescrizioneAbbigliamento dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoDescrizioneAbbigliamento() As String
        Get
            ' Reads field 101. Its value by name, ValoreDescrizioneAbbigliamento, is two fields
            ' later at 103, not the next field, because the two labels are stored before the two
            ' values.
            Return m_varx101
        End Get
    End Property
    ''' <summary>
    ''' testoIsolamentoAbbilgliamento dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoIsolamentoAbbilgliamento() As String
        Get
            Return m_varx102
        End Get
    End Property
    ''' <summary>
    ''' ValoreDescrizioneAbbigliamento dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDescrizioneAbbigliamento() As String
        Get
            Return m_varx103
        End Get
    End Property
    ''' <summary>
    ''' ValoreIsolamentoAbbigliamento dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreIsolamentoAbbigliamento() As String
        Get
            Return m_varx104
        End Get
    End Property
    ''' <summary>
    ''' testoAttivita dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoAttivita() As String
        Get
            Return m_varx105
        End Get
    End Property
    ''' <summary>
    ''' testoDescrizioneAttivita dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoDescrizioneAttivita() As String
        Get
            Return m_varx106
        End Get
    End Property
    ''' <summary>
    ''' testoEnTermMet dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoEnTermMet() As String
        Get
            ' This one label matches two values by name, at fields 110 and 111. Pairing by index +
            ' 1 would land on 108, which is another label.
            Return m_varx107
        End Get
    End Property
    ''' <summary>
    ''' testoMetabolismoEnergetico dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoMetabolismoEnergetico() As String
        Get
            Return m_varx108
        End Get
    End Property
    ''' <summary>
    ''' ValoreDescrizioneAttivita dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDescrizioneAttivita() As String
        Get
            Return m_varx109
        End Get
    End Property
    ''' <summary>
    ''' ValoreEnTermMetabolicaMet dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreEnTermMetabolicaMet() As String
        Get
            Return m_varx110
        End Get
    End Property
    ''' <summary>
    ''' ValoreEnTermMetabolicaWm2 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreEnTermMetabolicaWm2() As String
        Get
            ' Reads field 111, next to ValoreEnTermMetabolicaMet at 110. The two are independent
            ' strings, and nothing here keeps them consistent.
            Return m_varx111
        End Get
    End Property
    ''' <summary>
    ''' ValoreMetabolismoEnergetico dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreMetabolismoEnergetico() As String
        Get
            Return m_varx112
        End Get
    End Property
    ''' <summary>
    ''' testoAndamentoGrafico dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoAndamentoGrafico() As String
        Get
            ' Reads field 113, a lone label before the Grafico date and time pairs.
            Return m_varx113
        End Get
    End Property
    ''' <summary>
    ''' TestoDataInizioGrafico dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoDataInizioGrafico() As String
        Get
            ' Field 114 is 38 + 76, mirroring testoDataInizio. The Grafico date and time values
            ' are likewise unchecked strings.
            Return m_varx114
        End Get
    End Property
    ''' <summary>
    ''' ValoreDataInizioGrafico dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDataInizioGrafico() As String
        Get
            Return m_varx115
        End Get
    End Property
    ''' <summary>
    ''' TestoOraInizioGrafico dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoOraInizioGrafico() As String
        Get
            Return m_varx116
        End Get
    End Property
    ''' <summary>
    ''' ValoreOraInizioGrafico dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreOraInizioGrafico() As String
        Get
            Return m_varx117
        End Get
    End Property
    ''' <summary>
    ''' TestoDataFineGrafico dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoDataFineGrafico() As String
        Get
            Return m_varx118
        End Get
    End Property
    ''' <summary>
    ''' ValoreDataFineGrafico dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreDataFineGrafico() As String
        Get
            Return m_varx119
        End Get
    End Property
    ''' <summary>
    ''' TestoOraFineGrafico dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoOraFineGrafico() As String
        Get
            Return m_varx120
        End Get
    End Property
    ''' <summary>
    ''' ValoreOraFineGrafico dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreOraFineGrafico() As String
        Get
            Return m_varx121
        End Get
    End Property
    ''' <summary>
    ''' TestoFrequenzaAcquisizione dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoFrequenzaAcquisizione() As String
        Get
            Return m_varx122
        End Get
    End Property
    ''' <summary>
    ''' ValoreFrequenzaAcquisizione dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreFrequenzaAcquisizione() As String
        Get
            ' Returned as text, not a number, so any unit handling or numeric conversion falls to
            ' whoever reads this property.
            Return m_varx123
        End Get
    End Property
    ''' <summary>
    ''' TestoIndicazioniMisure dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoIndicazioniMisure() As String
        Get
            ' The first of three labels with no Valore partners; the measurement values begin at
            ' field 128.
            Return m_varx124
        End Get
    End Property
    ''' <summary>
    ''' TestoDescrizioneIndicazioniMisure dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoDescrizioneIndicazioniMisure() As String
        Get
            Return m_varx125
        End Get
    End Property
    ''' <summary>
    ''' TestoValMedioIndicazioniMisure dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoValMedioIndicazioniMisure() As String
        Get
            Return m_varx126
        End Get
    End Property
    ''' <summary>
    ''' TestoMisura1 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoMisura1() As String
        Get
            ' The Misura pairs run 127/128, 129/130 and 131/132, so Misura k has its label at 125
            ' + 2k and its value at 126 + 2k. For k = 2 that gives fields 129 and 130.
            Return m_varx127
        End Get
    End Property
    ''' <summary>
    ''' ValoreMisura1 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreMisura1() As String
        Get
            Return m_varx128
        End Get
    End Property
    ''' <summary>
    ''' testoMisura2 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoMisura2() As String
        Get
            Return m_varx129
        End Get
    End Property
    ''' <summary>
    ''' ValoreMisura2 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreMisura2() As String
        Get
            Return m_varx130
        End Get
    End Property
    ''' <summary>
    ''' TestoMisura3 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoMisura3() As String
        Get
            Return m_varx131
        End Get
    End Property
    ''' <summary>
    ''' ValoreMisura3 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreMisura3() As String
        Get
            Return m_varx132
        End Get
    End Property
    ''' <summary>
    ''' TestoRisultatoGlobale dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoRisultatoGlobale() As String
        Get
            ' Reads field 133, a lone label just before the Risultato pairs.
            Return m_varx133
        End Get
    End Property

    ''' <summary>
    ''' TestoRisultato1 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoRisultato1() As String
        Get
            ' Risultato k has its label at 132 + 2k and its value at 133 + 2k: 134/135 for k = 1
            ' and 136/137 for k = 2.
            Return m_varx134
        End Get
    End Property
    ''' <summary>
    ''' ValoreRisultato1 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreRisultato1() As String
        Get
            Return m_varx135
        End Get
    End Property
    ''' <summary>
    ''' TestoRisultato2 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property testoRisultato2() As String
        Get
            Return m_varx136
        End Get
    End Property
    ''' <summary>
    ''' ValoreRisultato2 dalla catena aperta
    ''' </summary>
    Public ReadOnly Property ValoreRisultato2() As String
        Get
            ' Field 137 is the last with a descriptive property name; everything after it is
            ' reached through the Variabile_ properties.
            Return m_varx137
        End Get
    End Property

    ''' <summary>
    ''' This property has no summary and a generic name. The only link to its content is the 138th
    ''' constructor argument.
    ''' </summary>
    Public ReadOnly Property Variabile_138() As String
        Get
            Return m_varx138
        End Get
    End Property

    Public ReadOnly Property Variabile_139() As String
        Get
            Return m_varx139
        End Get
    End Property
    Public ReadOnly Property Variabile_140() As String
        Get
            Return m_varx140
        End Get
    End Property
    Public ReadOnly Property Variabile_141() As String
        Get
            Return m_varx141
        End Get
    End Property
    Public ReadOnly Property Variabile_142() As String
        Get
            Return m_varx142
        End Get
    End Property
    Public ReadOnly Property Variabile_143() As String
        Get
            Return m_varx143
        End Get
    End Property
    ''' <summary>
    ''' The suffix rule holds throughout this tail: Variabile_N reads m_varxN for every N from 138
    ''' to 150.
    ''' </summary>
    Public ReadOnly Property Variabile_144() As String
        Get
            Return m_varx144
        End Get
    End Property
    Public ReadOnly Property Variabile_145() As String
        Get
            Return m_varx145
        End Get
    End Property
    Public ReadOnly Property Variabile_146() As String
        Get
            Return m_varx146
        End Get
    End Property
    Public ReadOnly Property Variabile_147() As String
        Get
            Return m_varx147
        End Get
    End Property
    Public ReadOnly Property Variabile_148() As String
        Get
            Return m_varx148
        End Get
    End Property
    Public ReadOnly Property Variabile_149() As String
        Get
            Return m_varx149
        End Get
    End Property
    Public ReadOnly Property Variabile_150() As String
        Get
            ' The last getter. The class has exactly 150 getters, one per field, and none reads
            ' two fields or combines values.
            Return m_varx150
        End Get
    End Property

End Class
