Imports System.Drawing.Printing

''' <summary>
''' Form that shows the hot-environment survey report: every caption and value comes from one text
''' file, line by line, and is handed to the report template as a named parameter.
''' </summary>
Public Class FormReportSEVERICALDI


    ''' <summary>
    ''' Everything happens on Load, so the report is ready when the form is first shown. No error is
    ''' caught here. If the text file or the template cannot be read, the exception escapes Load.
    ''' </summary>
    Private Sub FormReportSEVERICALDI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The window title comes from entry 272 of StringaTesto, not from the report text file.
        Me.Text = StringaTesto(272)

        Dim TestoPassaggioRighe As String = ""
        Dim indice As Integer
        ' Rigaimportata receives one element per CR-separated piece of the file. Its Length, not a
        ' fixed count, sets how far the copy loop below runs.
        Dim Rigaimportata() As String
        ' Risultatolinea is used as the index into both Rigaimportata and StringaReport. Each file
        ' line therefore keeps its zero-based line number as its index in StringaReport.
        Dim Risultatolinea As Integer
        ' The text file is read from this fixed path. ReadAllText throws if the file does not
        ' exist.
        Dim PercorsoRisultati As String = "C:\Prova\Stringhe_SEVERI_CALDI.txt"

        ' The whole file is read into one string in a single call. All line splitting happens
        ' afterwards in memory, and no file handle stays open while the parameters are built.
        TestoPassaggioRighe = My.Computer.FileSystem.ReadAllText(PercorsoRisultati)
        ' Turning CRLF into CR lets a single split character handle files with either CRLF or bare
        ' CR line ends. For example "a" CRLF "b" CR "c" becomes "a" CR "b" CR "c" and splits into
        ' "a", "b", "c". A bare LF is not a separator, so it stays inside the line. A final line
        ' end gives one extra empty element.
        TestoPassaggioRighe = TestoPassaggioRighe.Replace(vbCrLf, vbCr)
        ' CType on the one-character string vbCr gives the single Char that Split needs.
        Rigaimportata = TestoPassaggioRighe.Split(CType(vbCr, Char))

        indice = 0
        ' For an empty file, ReadAllText returns an empty string and Split returns one empty
        ' element. The loop then runs once and sets StringaReport(0) to an empty string.
        ' StringaReport needs at least as many slots as Rigaimportata has elements, because the
        ' loop also writes index Length − 1.
        For Risultatolinea = 0 To Rigaimportata.Length() - 1
            ' Only indexes 0 to Length − 1 are written, so higher entries keep whatever
            ' StringaReport held before this Load. A 198-line file with a final line end splits
            ' into 199 elements, and StringaReport(198) receives the trailing empty string. The
            ' parameters below read no line above 197.
            StringaReport(Risultatolinea) = Rigaimportata(Risultatolinea)
        Next


        ' indice counts slots in ParameterFields, starting at 0. Each parameter is written to the
        ' next slot, so the slot number depends only on the order of the statements below. The
        ' file line it reads is a separate matter.
        indice = 0
        ' The template is named before any parameter is set. Each parameter names a field in this
        ' file.
        CryRepControl1.ReportFileName = "C:\Prova\Report_SEVERI_CALDI.rpt"

        CryRepControl1.ParameterFields(indice) = "TitoloRapporto1;" & StringaReport(137)
        ' Incrementing right after each assignment keeps indice on the next free slot. Inserting
        ' or removing a statement shifts the slot of every later parameter but not the file line
        ' that parameter reads.
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "TitoloRapporto2;" & StringaReport(138)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "TitoloRapporto3;" & StringaReport(139)
        indice = indice + 1

        CryRepControl1.ParameterFields(indice) = "testoDataRilievo;" & StringaReport(36)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoDataInizio;" & StringaReport(37)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDataInizio;" & StringaReport(38)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoOraInizio;" & StringaReport(39)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreOraInizio;" & StringaReport(40)

        ' The blank line above does not break the pattern, because the increment still comes just
        ' before the next assignment. ValoreOraInizio sits in slot 7 and testoDataFine in slot 8.
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoDataFine;" & StringaReport(41)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDataFine;" & StringaReport(42)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "TestoOraFine;" & StringaReport(43)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreOraFine;" & StringaReport(44)

        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoSedeIndagine;" & StringaReport(45)

        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoDittaCliente;" & StringaReport(46)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDittaCliente;" & StringaReport(47)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoIndirizzoCliente;" & StringaReport(48)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreIndirizzoCliente;" & StringaReport(49)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoCittaCliente;" & StringaReport(50)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreCittaCliente;" & StringaReport(51)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoProvCliente;" & StringaReport(52)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreProvCliente;" & StringaReport(53)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoStatoCliente;" & StringaReport(54)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreStatoCliente;" & StringaReport(55)

        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoReferenteCliente;" & StringaReport(56)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreReferenteCliente;" & StringaReport(57)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoTelFaxCliente;" & StringaReport(58)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreTelFaxCliente;" & StringaReport(59)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoEmailCliente;" & StringaReport(60)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreEmailCliente;" & StringaReport(61)

        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoAutoreRapporto;" & StringaReport(62)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoDittaAutore;" & StringaReport(63)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDittaAutore;" & StringaReport(64)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoIndirizzoAutore;" & StringaReport(65)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreIndirizzoAutore;" & StringaReport(66)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoCittaAutore;" & StringaReport(67)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreCittaAutore;" & StringaReport(68)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoProvAutore;" & StringaReport(69)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreProvAutore;" & StringaReport(70)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoStatoAutore;" & StringaReport(71)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreStatoAutore;" & StringaReport(72)

        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoReferenteAutore;" & StringaReport(73)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreReferenteAutore;" & StringaReport(74)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoTelFaxAutore;" & StringaReport(75)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreTelFaxAutore;" & StringaReport(76)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoEmailAutore;" & StringaReport(77)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreEmailAutore;" & StringaReport(78)

        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "Redatto;" & StringaReport(79)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "DataRedatto;" & StringaReport(80)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "FirmaRedatto;" & StringaReport(81)

        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "VerificatoApprovato;" & StringaReport(82)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "DataVerificatoApprovato;" & StringaReport(83)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "FirmaVerificatoApprovato;" & StringaReport(84)


        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoStrumentazioneUtilizzata;" & StringaReport(85)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoCodiceStrumento;" & StringaReport(86)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreCodiceStrumento;" & StringaReport(87)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreSottocodiceStrumento;" & StringaReport(140)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoVersFirm;" & StringaReport(88)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreVersFirm;" & StringaReport(89)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoDataFirm;" & StringaReport(90)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDataFirm;" & StringaReport(91)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoSN;" & StringaReport(92)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreSN;" & StringaReport(93)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoCodUtente;" & StringaReport(94)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreCodUtente;" & StringaReport(95)

        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoSondeUtilizzate;" & StringaReport(96)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoCanaleIngresso;" & StringaReport(32)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoDescrizioneSonde;" & StringaReport(33)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoDataCalSonda;" & StringaReport(34)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoSNSonda;" & StringaReport(35)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoCh1;" & StringaReport(8)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoCh2;" & StringaReport(9)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoCh3;" & StringaReport(10)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoCh4;" & StringaReport(11)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoCh5;" & StringaReport(12)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoCh6;" & StringaReport(13)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoCh7;" & StringaReport(14)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoCh8;" & StringaReport(15)

        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDescrizioneSondaCh1;" & StringaReport(16)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDescrizioneSondaCh2;" & StringaReport(17)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDescrizioneSondaCh3;" & StringaReport(18)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDescrizioneSondaCh4;" & StringaReport(19)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDescrizioneSondaCh5;" & StringaReport(20)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDescrizioneSondaCh6;" & StringaReport(21)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDescrizioneSondaCh7;" & StringaReport(22)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDescrizioneSondaCh8;" & StringaReport(23)

        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDataCalSondaCh1;" & StringaReport(24)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDataCalSondaCh2;" & StringaReport(25)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDataCalSondaCh3;" & StringaReport(26)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDataCalSondaCh4;" & StringaReport(27)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDataCalSondaCh5;" & StringaReport(28)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDataCalSondaCh6;" & StringaReport(29)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDataCalSondaCh7;" & StringaReport(30)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDataCalSondaCh8;" & StringaReport(31)

        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreSNSondaCh1;" & StringaReport(0)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreSNSondaCh2;" & StringaReport(1)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreSNSondaCh3;" & StringaReport(2)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreSNSondaCh4;" & StringaReport(3)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreSNSondaCh5;" & StringaReport(4)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreSNSondaCh6;" & StringaReport(5)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreSNSondaCh7;" & StringaReport(6)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreSNSondaCh8;" & StringaReport(7)

        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoDescrizioneLuogo;" & StringaReport(97)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDescrizioneLuogo;" & StringaReport(98)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoAbbigliamento;" & StringaReport(99)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoDescrizioneAbbigliamento;" & StringaReport(100)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoIsolamentoAbbilgliamento;" & StringaReport(101)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDescrizioneAbbigliamento;" & StringaReport(102)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreIsolamentoAbbigliamento;" & StringaReport(103)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoAttivita;" & StringaReport(104)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoDescrizioneAttivita;" & StringaReport(105)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoEnTermMet;" & StringaReport(106)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoMetabolismoEnergetico;" & StringaReport(107)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDescrizioneAttivita;" & StringaReport(108)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreEnTermMetabolicaMet;" & StringaReport(109)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreEnTermMetabolicaWm2;" & StringaReport(110)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreMetabolismoEnergetico;" & StringaReport(111)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoAndamentoGrafico;" & StringaReport(112)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoDataInizioGrafico;" & StringaReport(113)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDataInizioGrafico;" & StringaReport(114)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoOraInizioGrafico;" & StringaReport(115)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreOraInizioGrafico;" & StringaReport(116)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoDataFineGrafico;" & StringaReport(117)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreDataFineGrafico;" & StringaReport(118)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoOraFineGrafico;" & StringaReport(119)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreOraFineGrafico;" & StringaReport(120)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoFrequenzaAcquisizione;" & StringaReport(121)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreFrequenzaAcquisizione;" & StringaReport(122)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoIndicazioniMisure;" & StringaReport(123)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoDescrizioneIndicazioniMisure;" & StringaReport(124)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoValMedioIndicazioniMisure;" & StringaReport(125)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoMisura1;" & StringaReport(133)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreMisura1;" & StringaReport(134)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoMisura2;" & StringaReport(128)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreMisura2;" & StringaReport(129)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoMisura3;" & StringaReport(130)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreMisura3;" & StringaReport(131)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoMisura4;" & StringaReport(135)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreMisura4;" & StringaReport(136)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoRisultatoGlobale;" & StringaReport(132)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoRisultato1;" & StringaReport(141)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoRisultato2;" & StringaReport(142)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoRisultato3;" & StringaReport(143)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoRisultato4;" & StringaReport(144)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoRisultato5;" & StringaReport(145)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreRisultato1;" & StringaReport(146)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreRisultato2;" & StringaReport(147)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreRisultato3;" & StringaReport(148)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreRisultato4;" & StringaReport(149)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "ValoreRisultato5;" & StringaReport(150)
        indice = indice + 1
        ' The t parameters form a grid of 3 rows by 14 columns. The first digit is the row (0 to
        ' 2). The second character runs 0 to 9 and then a to d. Line = 151 + 14 × row + column, so
        ' t1a is 151 + 14 + 10 = 175 and t2d is 151 + 28 + 13 = 192. There are 42 parameters in
        ' all.
        CryRepControl1.ParameterFields(indice) = "t00;" & StringaReport(151)
        ' t01 lands in slot 150. With slot = line − 2 across the grid, t00 is slot 149 and t2d is
        ' slot 190.
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t01;" & StringaReport(152)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t02;" & StringaReport(153)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t03;" & StringaReport(154)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t04;" & StringaReport(155)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t05;" & StringaReport(156)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t06;" & StringaReport(157)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t07;" & StringaReport(158)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t08;" & StringaReport(159)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t09;" & StringaReport(160)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t0a;" & StringaReport(161)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t0b;" & StringaReport(162)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t0c;" & StringaReport(163)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t0d;" & StringaReport(164)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t10;" & StringaReport(165)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t11;" & StringaReport(166)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t12;" & StringaReport(167)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t13;" & StringaReport(168)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t14;" & StringaReport(169)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t15;" & StringaReport(170)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t16;" & StringaReport(171)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t17;" & StringaReport(172)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t18;" & StringaReport(173)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t19;" & StringaReport(174)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t1a;" & StringaReport(175)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t1b;" & StringaReport(176)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t1c;" & StringaReport(177)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t1d;" & StringaReport(178)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t20;" & StringaReport(179)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t21;" & StringaReport(180)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t22;" & StringaReport(181)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t23;" & StringaReport(182)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t24;" & StringaReport(183)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t25;" & StringaReport(184)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t26;" & StringaReport(185)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t27;" & StringaReport(186)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t28;" & StringaReport(187)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t29;" & StringaReport(188)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t2a;" & StringaReport(189)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t2b;" & StringaReport(190)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t2c;" & StringaReport(191)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "t2d;" & StringaReport(192)

        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoSiglaRisultato1;" & StringaReport(193)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoSiglaRisultato2;" & StringaReport(194)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoSiglaRisultato3;" & StringaReport(195)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoSiglaRisultato4;" & StringaReport(196)
        indice = indice + 1
        CryRepControl1.ParameterFields(indice) = "testoSiglaRisultato5;" & StringaReport(197)

        ' After this final step indice equals the number of parameters set, which is 196 (slots 0
        ' to 195). It matches the 198 file lines from 0 to 197, less the two that are not sent.
        indice = indice + 1

        ' The parameter values are given to the viewer before the report source is set, so they
        ' are in place when the viewer loads the report.
        CrystalReportViewer1.ParameterFieldInfo = CryRepControl1.ParamFields
        ' This replaces the design-time ReportSource path with the report prepared by
        ' CryRepControl1. The control itself stays hidden and only carries the file name and the
        ' parameters.
        CrystalReportViewer1.ReportSource = CryRepControl1.CrySet()

    End Sub

End Class
