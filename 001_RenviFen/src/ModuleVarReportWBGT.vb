''' <summary>
''' Holds the text table for the WBGT report as a public string array addressed by fixed position.
''' CaricaLabelReport fills slots 0 to 150 with Italian captions and with identifier-like tokens
''' starting with Valore that sit near their captions. Slots 151 to 5000 are left as Nothing. Any
''' reader of the table depends on these positions, so the routine must run before the array is
''' read, and inserting an entry would shift every later index.
''' </summary>
Module ModuleVarReportWBGT

    ''' <summary>
    ''' The upper bound is 5000, so the array has 5001 elements. Slots not assigned below stay
    ''' Nothing rather than empty strings.
    ''' </summary>
    Public StringaReport(5000) As String

    ''' <summary>
    ''' Assigns every slot by a literal index, so calling it again just rewrites the same 151 slots
    ''' with the same text.
    ''' </summary>
    Public Sub CaricaLabelReport()

        ' Per-channel entries come in blocks of eight: serial tokens, channel captions,
        ' description tokens and calibration-date tokens. Channel n sits at n-1 plus 0, 8, 16 or
        ' 24, so channel 3's calibration token is at 26.
        StringaReport(0) = "ValoreSNSondaCh1"
        StringaReport(1) = "ValoreSNSondaCh2"
        StringaReport(2) = "ValoreSNSondaCh3"
        StringaReport(3) = "ValoreSNSondaCh4"
        StringaReport(4) = "ValoreSNSondaCh5"
        StringaReport(5) = "ValoreSNSondaCh6"
        StringaReport(6) = "ValoreSNSondaCh7"
        StringaReport(7) = "ValoreSNSondaCh8"

        StringaReport(8) = "Ch.1"
        StringaReport(9) = "Ch.2"
        StringaReport(10) = "Ch.3"
        StringaReport(11) = "Ch.4"
        StringaReport(12) = "Ch.5"
        StringaReport(13) = "Ch.6"
        StringaReport(14) = "Ch.7"
        StringaReport(15) = "Ch.8"

        StringaReport(16) = "ValoreDescrizioneSondaCh1"
        StringaReport(17) = "ValoreDescrizioneSondaCh2"
        StringaReport(18) = "ValoreDescrizioneSondaCh3"
        StringaReport(19) = "ValoreDescrizioneSondaCh4"
        StringaReport(20) = "ValoreDescrizioneSondaCh5"
        StringaReport(21) = "ValoreDescrizioneSondaCh6"
        StringaReport(22) = "ValoreDescrizioneSondaCh7"
        StringaReport(23) = "ValoreDescrizioneSondaCh8"

        StringaReport(24) = "ValoreDataCalSondaCh1"
        StringaReport(25) = "ValoreDataCalSondaCh2"
        StringaReport(26) = "ValoreDataCalSondaCh3"
        StringaReport(27) = "ValoreDataCalSondaCh4"
        StringaReport(28) = "ValoreDataCalSondaCh5"
        StringaReport(29) = "ValoreDataCalSondaCh6"
        StringaReport(30) = "ValoreDataCalSondaCh7"
        StringaReport(31) = "ValoreDataCalSondaCh8"

        ' These are the column headings for the per-channel probe table. The calibration caption
        ' gives the date order as year/month/day.
        StringaReport(32) = "Canale di ingresso"
        StringaReport(33) = "Tipo di sonda"
        StringaReport(34) = "Data di calibrazione della sonda (aaaa/mm/gg)"
        StringaReport(35) = "Numero di serie della sonda"

        StringaReport(36) = "Data rilievo:"
        StringaReport(37) = "Data di inizio:"
        StringaReport(38) = "ValoreDataInizio"
        StringaReport(39) = "Ora di inizio:"
        StringaReport(40) = "ValoreOraInizio"
        StringaReport(41) = "Data di Fine:"
        StringaReport(42) = "ValoreDataFine"
        StringaReport(43) = "Ora di fine:"
        StringaReport(44) = "ValoreOraFine"

        ' The client block (45 to 61) and the author block (62 to 78) repeat the same captions,
        ' for example "Indirizzo:" at 48 and at 65. Repeated text still takes separate slots.
        StringaReport(45) = "Sede dell'indagine:"
        StringaReport(46) = "Ditta:"
        StringaReport(47) = "ValoreDittaCliente"
        StringaReport(48) = "Indirizzo:"
        StringaReport(49) = "ValoreIndirizzoCliente"
        StringaReport(50) = "Città:"
        StringaReport(51) = "ValoreCittaCliente"
        StringaReport(52) = "Prov.:"
        StringaReport(53) = "ValoreProvCliente"
        StringaReport(54) = "Stato:"
        StringaReport(55) = "ValoreStatoCliente"

        StringaReport(56) = "Referente:"
        StringaReport(57) = "ValoreReferenteCliente"
        StringaReport(58) = "Telefono/fax:"
        StringaReport(59) = "ValoreTelFaxCliente"
        StringaReport(60) = "e-mail:"
        StringaReport(61) = "ValoreEmailCliente"

        StringaReport(62) = "Autore del rapporto:"

        StringaReport(63) = "Autore:"
        StringaReport(64) = "ValoreDittaAutore"
        StringaReport(65) = "Indirizzo:"
        StringaReport(66) = "ValoreIndirizzoAutore"
        StringaReport(67) = "Città:"
        StringaReport(68) = "ValoreCittaAutore"
        StringaReport(69) = "Prov.:"
        StringaReport(70) = "ValoreProvAutore"
        StringaReport(71) = "Stato:"
        StringaReport(72) = "ValoreStatoAutore"

        StringaReport(73) = "Referente:"
        StringaReport(74) = "ValoreReferenteAutore"
        StringaReport(75) = "Telefono/fax:"
        StringaReport(76) = "ValoreTelFaxAutore"
        StringaReport(77) = "e-mail:"
        StringaReport(78) = "ValoreEmailAutore"

        ' Sign-off entries are a role, its date token and a "Firma" caption, given once for
        ' drafting and once for verification and approval.
        StringaReport(79) = "Redatto"
        StringaReport(80) = "DataRedatto"
        StringaReport(81) = "Firma"
        StringaReport(82) = "Verificato e Approvato"
        StringaReport(83) = "DataVerificatoApprovato"
        StringaReport(84) = "Firma"

        ' Instrument block: code, firmware version, firmware date, serial number and user code,
        ' each caption followed by its token.
        StringaReport(85) = "Strumentazione utilizzata:"
        StringaReport(86) = "CodiceStrumento:"
        StringaReport(87) = "ValoreCodiceStrumento"
        StringaReport(88) = "Versione del firmware:"
        StringaReport(89) = "ValoreVersFirm"
        StringaReport(90) = "Data del firmware (aaaa/mm/gg):"
        StringaReport(91) = "ValoreDataFirm"
        StringaReport(92) = "Numero di serie strumento:"
        StringaReport(93) = "ValoreSN"
        StringaReport(94) = "Codice utente:"
        StringaReport(95) = "ValoreCodUtente"
        StringaReport(96) = "Sonde utilizzate:"

        StringaReport(97) = "Descrizione del luogo di osservazione:"
        StringaReport(98) = "ValoreDescrizioneLuogo"

        ' The clothing and activity sections put their column captions first and their value
        ' tokens after. The activity has four tokens for three column captions, two of them for
        ' metabolic heat.
        StringaReport(99) = "Abbigliamento:"
        StringaReport(100) = "Descrizione"
        StringaReport(101) = "Isolamento"

        StringaReport(102) = "ValoreDescrizioneAbbigliamento"
        StringaReport(103) = "ValoreIsolamentoAbbigliamento"

        StringaReport(104) = "Attività:"
        StringaReport(105) = "Descrizione"
        StringaReport(106) = "Energia termica metabolica"
        StringaReport(107) = "Metabolismo energetico"

        StringaReport(108) = "ValoreDescrizioneAttivita"
        StringaReport(109) = "ValoreEnTermMetabolicaMet"
        StringaReport(110) = "ValoreEnTermMetabolicaWm2"
        StringaReport(111) = "ValoreMetabolismoEnergetico"

        ' The chart period repeats the survey period layout with its own tokens ending in Grafico,
        ' followed by the acquisition rate.
        StringaReport(112) = "Andamento grafico:"
        StringaReport(113) = "Data di inizio:"
        StringaReport(114) = "ValoreDataInizioGrafico"
        StringaReport(115) = "Ora di inizio:"
        StringaReport(116) = "ValoreOraInizioGrafico"
        StringaReport(117) = "Data di fine:"
        StringaReport(118) = "ValoreDataFineGrafico"
        StringaReport(119) = "Ora di fine:"
        StringaReport(120) = "ValoreOraFineGrafico"

        StringaReport(121) = "Frequenza di acquisizione: "
        StringaReport(122) = "ValoreFrequenzaAcquisizione"

        StringaReport(123) = "Indicazioni sulle misure:"
        ' Slot 124 is set to an empty string, unlike the unfilled slots above 150, which stay
        ' Nothing.
        StringaReport(124) = ""

        StringaReport(125) = "Valore medio"

        ' The mean globe, wet-bulb and air temperatures each sit at an even index, with the value
        ' token right after at the next odd one.
        StringaReport(126) = "Temperatura di globotermometro, Tg (°C)"
        StringaReport(127) = "ValoreMisura1"

        StringaReport(128) = "Temperatura di bulbo umido, Tw (°C)"
        StringaReport(129) = "ValoreMisura2"

        StringaReport(130) = "Temperatura dell'aria, Ta (°C)"
        StringaReport(131) = "ValoreMisura3"

        ' The WBGT index and its limit value use the same caption-then-token layout at slots 133
        ' to 136.
        StringaReport(132) = "Risultato globale:"
        StringaReport(133) = "Indice di stress termico WBGT(°C)"
        StringaReport(134) = "ValoreRisultato1"
        StringaReport(135) = "Valore limite del WBGT (°C)"
        StringaReport(136) = "ValoreRisultato2"

        ' Each logFile entry carries a number one higher than its slot, so slot 137 holds
        ' logFile138 and slot 150 holds logFile151.
        StringaReport(137) = "logFile138"
        StringaReport(138) = "logFile139"
        StringaReport(139) = "logFile140"
        StringaReport(140) = "logFile141"
        StringaReport(141) = "logFile142"
        StringaReport(142) = "logFile143"
        StringaReport(143) = "logFile144"
        StringaReport(144) = "logFile145"
        StringaReport(145) = "logFile146"
        StringaReport(146) = "logFile147"
        StringaReport(147) = "logFile148"
        StringaReport(148) = "logFile149"
        StringaReport(149) = "logFile150"
        StringaReport(150) = "logFile151"

    End Sub


End Module
