Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports MySql.Data.MySqlClient

''' <summary>
''' Program-wide state shared by the forms and modules. As members of a Module, the Public members
''' are reachable without qualification, so a value set in one form (grafo in ImpostaRateMonitor,
''' for example) is the one another form reads. The field initializers run once, when the module is
''' first used.
''' </summary>
Module Variabili

    '-------------------------------------------
    ' Tipi
    '-------------------------------------------

    ' valore di una grandezza con stato (Tipo vuoto o Nothing = valore valido, altrimenti testo d'errore)
    Public Structure tipomis
        Public Value As Double
        Public Tipo As String
    End Structure

    ' una grandezza di un record: misura istantanea, statistica e stato
    Public Structure Qualmisura
        Public meas As Double
        Public avg As Double
        Public dev As Double
        Public max As Double
        Public min As Double
        Public qual As String
    End Structure

    ' record HD32.1 programma A (WBGT, PMV)
    Public Structure RecordMisura
        Public DateLog As String
        Public Tw As Qualmisura
        Public Tg As Qualmisura
        Public Ta As Qualmisura
        Public Pr As Qualmisura
        Public RH As Qualmisura
        Public Va As Qualmisura
        Public Tr As Qualmisura
        Public WBGTi As Qualmisura
        Public WBGTo As Qualmisura
        Public WCI As Qualmisura
        ''' <summary>
        ''' Pa has no entry among the ten names ImpostaRateMonitor offers for program A, which end
        ''' at WCI, so it cannot be chosen for a live chart.
        ''' </summary>
        Public Pa As Qualmisura
    End Structure

    ' record HD32.2 / HD37 (IAQ)
    Public Structure RecordMisuraIAQ
        Public N As Integer
        Public DateLog As String
        Public CO2 As Qualmisura
        Public CO As Qualmisura
        Public RH As Qualmisura
        Public T1 As Qualmisura
        Public Patm As Qualmisura
        Public Va As Qualmisura
        Public T2 As Qualmisura
        Public FVa As Qualmisura
        Public DP As Qualmisura
        Public AH As Qualmisura
        Public MR As Qualmisura
        Public TW As Qualmisura
        Public HE As Qualmisura
    End Structure

    ' record HD32.1 programma B (discomfort)
    Public Structure RecordMisuraDisc
        Public DateLog As String
        Public Th As Qualmisura
        Public Tb As Qualmisura
        Public Tn As Qualmisura
        Public Tk As Qualmisura
        Public Tf As Qualmisura
        Public Tp As Qualmisura
        Public Dt As Qualmisura
    End Structure

    ' record HD32.1-BN programma B: tre terne Tp/Tn/Dt
    Public Structure RecordMisuraDiscB1
        Public DateLog As String
        Public Th As Qualmisura
        Public Tb As Qualmisura
        Public Tk As Qualmisura
        Public Tf As Qualmisura
        Public Tp1 As Qualmisura
        Public Tn1 As Qualmisura
        Public Dt1 As Qualmisura
        Public Tp2 As Qualmisura
        Public Tn2 As Qualmisura
        Public Dt2 As Qualmisura
        Public Tp3 As Qualmisura
        Public Tn3 As Qualmisura
        Public Dt3 As Qualmisura
    End Structure

    ' record HD32.1 programma C (illuminamento), firmware senza "A"
    Public Structure RecordMisuraC
        Public DateLog As String
        Public Lx As Qualmisura
        Public Ta As Qualmisura
        Public Trh As Qualmisura
        Public RH As Qualmisura
        Public Va As Qualmisura
        Public Fl As Qualmisura
        Public Tv As Qualmisura
    End Structure

    ' record HD32.1 programma C, firmware "A" minore di 11
    Public Structure RecordMisuraC1
        Public DateLog As String
        Public Lx_1 As Qualmisura
        Public Lx_2 As Qualmisura
        Public Ta As Qualmisura
        Public Trh As Qualmisura
        Public RH As Qualmisura
        Public Va As Qualmisura
        Public Fl As Qualmisura
        Public Tv As Qualmisura
        ''' <summary>
        ''' Tr, here and in RecordMisuraC2, has no entry among the names ImpostaRateMonitor offers
        ''' for program C, so it cannot be chosen for a live chart.
        ''' </summary>
        Public Tr As Qualmisura
        Public CO2 As Qualmisura
    End Structure

    ' record HD32.1 programma C, firmware "A" da 11 in su
    Public Structure RecordMisuraC2
        Public DateLog As String
        Public Lx_1 As Qualmisura
        Public Lx_2 As Qualmisura
        Public Ta As Qualmisura
        Public Trh As Qualmisura
        Public RH As Qualmisura
        Public Va As Qualmisura
        Public Fl As Qualmisura
        Public Tv As Qualmisura
        Public Tr As Qualmisura
        Public CO2 As Qualmisura
        Public CO As Qualmisura
    End Structure

    ' descrizione di una misura letta dall'intestazione del file dati
    Public Structure InfoMeas
        Public meas_type As String
        Public meas_name As String
        Public meas_text As String
        ''' <summary>
        ''' Code of the unit: an index into unitMeas as EstraiUnitMeas returns it, 0 when the unit
        ''' was not recognized.
        ''' </summary>
        Public unit_meas As Integer
        Public resolution As Integer
        Public err_code As String
        Public value As Double
    End Structure

    ' sonda collegata a un canale
    Public Structure Ch_PROBE
        Public type As String
        Public cal As String
        Public sn As String
    End Structure

    ' descrizione del file dati scritta nella tabella infonet
    Public Structure Struct_info_DEVICE
        Public TableName As String
        Public TableText As String
        Public ProjectName As String
        Public Header As String
        Public FileType As String
        Public Modified As String
        Public Size As String
        Public DumpLog As String
        Public InstrType As String
        Public InstrModel As String
        Public InstrSubModel As String
        Public InstrFirmVer As String
        Public InstrFirmDate As String
        Public InstrSN As String
        Public UserCode As String
        Public Met As String
        Public Clo As String
        Public Turb As String
        Public Cal As String
        Public RecStruct As String
        Public LogInterval As Integer
        ''' <summary>
        ''' Array members of a Structure start as Nothing, so Type and Ch_probe need a ReDim before
        ''' any element is written.
        ''' </summary>
        Public Type() As String
        Public Ch_probe() As Ch_PROBE
    End Structure

    ' descrizione del file visualizzato (dalla tabella infonet)
    Public Structure StructDescriptionFile
        Public instrtype As String
        Public instrmodel As String
        Public instrsubmodel As String
        Public instrfirmver As String
        Public instrfirmdate As String
        Public instrsn As String
        Public usercode As String
        Public loginterval As String
        Public met As String
        Public clo As String
    End Structure

    ' sonda di un canale del file visualizzato
    Public Structure StructDescriptionCh
        Public ch_probe As String
        Public ch_cal As String
        Public ch_sn As String
        ''' <summary>
        ''' These read-only properties return the same values as the fields. WinForms data binding
        ''' reads properties, not public fields, so only these are visible to a bound grid.
        ''' </summary>
        Public ReadOnly Property ProbeType As String
            Get
                Return ch_probe
            End Get
        End Property
        Public ReadOnly Property ProbeCal As String
            Get
                Return ch_cal
            End Get
        End Property
        Public ReadOnly Property ProbeSN As String
            Get
                Return ch_sn
            End Get
        End Property
    End Structure

    ' porta seriale scelta
    Public Structure Info_SerialPort
        Public PortCom As String
        Public BaudRate As Integer
        Public IsPresent As Boolean
    End Structure

    ' argomenti del BackgroundWorker che importa un file dati in MySQL
    Public Structure WorkerArgs
        Public handle As Int32
        Public dirpath As String
        Public filename As String
        Public nameFileDB As String
    End Structure

    ' riga di una tabella di configurazione (abbigliamento, attività)
    Public Structure StructTabella1
        Public IdKey As String
        Public IdVal As String
        Public IdIdent As String
        Public Descrizione As String
        Public Val1 As String
        Public Val2 As String
        Public Val3 As String
        Public Val4 As String
        Public Icona As String
        Public Tipo As String
        Public Fibra As String
    End Structure

    ' caratteristiche del soggetto (abbigliamento e attività)
    Public Structure StructSoggetto
        Public ResistenzaTermica As Double
        Public EnergiaTermicaMetabolica As Double
        Public RendimentoMeccanico As Double
    End Structure

    ' grandezza scelta per i grafici di elaborazione
    Public Structure StructGrafo
        ''' <summary>
        ''' In the monitor, this is the position of the choice in ImpostaRateMonitor's combo: 0 is
        ''' "--" and n is the n-th quantity of the program's list. testo is the text shown when the
        ''' choice was saved.
        ''' </summary>
        Public indice As Integer
        Public testo As String
    End Structure

    ' logo del report
    Public Structure StructLogo
        Public nome As String
        Public flag As Boolean
    End Structure

    ' data scomposta in anno, mese, giorno
    Public Structure FormatoData
        Public anno As String
        Public mese As String
        Public giorno As String
    End Structure

    ' anagrafica (ditta, indirizzo, referente) per intestazione e report
    Public Structure StructAnagrafica
        Public Ditta As String
        Public Indirizzo As String
        Public Citta As String
        Public Provincia As String
        Public Stato As String
        Public Referente As String
        Public Telefono As String
        Public E_mail As String
    End Structure

    ' indirizzo del cliente per la richiesta di licenza
    Public Structure StructIndirizzo
        Public nomeAzienda As String
        Public nomeIndirizzo As String
        Public nomeCAP As String
        Public nomeCitta As String
        Public nomeProvincia As String
        Public nomeStato As String
        Public nomePersona As String
        Public nomeTelefono As String
        Public nomeFax As String
        Public nomeemail As String
    End Structure

    ' ricetta di abbigliamento / metabolismo scelta
    Public Structure StructRicetta
        Public descrizione As String
        Public valore As Double
    End Structure

    ' tipi di report (0 PMV, 1 Discomfort, 2 WBGT, 3 Severi caldi PHS, 4 Severi freddi IREQ, 5 DR)
    Public Enum TipoReport
        PMV = 0
        Discomfort = 1
        WBGT = 2
        PHS = 3
        IREQ = 4
        Comfort_PMV = 0
        Comfort_Discomfort = 1
        Comfort_WBGT = 2
        Comfort_SevCaldi = 3
        Comfort_SevFreddi = 4
        SollecitazioneTermica_WBGT = 5
    End Enum

    '-------------------------------------------
    ' Cartelle e file
    '-------------------------------------------
    Public DirectFiles As String = ""
    Public DirectTemp As String = ""
    Public CartellaDiLavoro As String = ""
    Public CartellaDiLavoro_HD32_3TC As String = ""
    Public csiPathFile As String = ""
    Public csiNameFile As String = ""
    Public Name_DataFileDB As String = ""
    Public FileNomeReportVisualizza As String = ""
    Public TipoFile As Integer
    Public TipoFileLog As String = ""
    Public FileDiLavoro As String = ""
    Public AperturaAutomaticaFile As Boolean
    Public NomeFile As String = ""
    Public xName As String = ""
    Public DirMySQL As String = ""
    Public Image_StreamWhite() As Byte
    ''' <summary>
    ''' Carriage return, the character CaricaStringhe splits report text on.
    ''' </summary>
    Public CR As Char = ChrW(13)
    ''' <summary>
    ''' Read from the current culture once, when the module is initialized. A later change of
    ''' CurrentCulture is not reflected here, nor in SeparatoreOre or SeparatoreDecimale.
    ''' </summary>
    Public SeparatoreData As String = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.DateSeparator
    Public SeparatoreOre As String = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.TimeSeparator
    ''' <summary>
    ''' Separators of the text data files are fixed and do not follow the culture, unlike
    ''' SeparatoreData and SeparatoreOre above.
    ''' </summary>
    Public Separatore_Data_file_text As String = "/"
    Public Separatore_Ora_file_text As String = "."
    Public Separatore_Decimale_file_text As String = ","
    Public Separatore_Campo_file_text As String = ";"

    '-------------------------------------------
    ' Seriale
    '-------------------------------------------
    Public PortCom As String = "COM1"
    Public BaudRate As String = "38400"
    Public SP_Parity As String = "N"
    Public SP_Handshake As String = ""
    Public SerialON As Integer
    Public ConnectionType As String = "1"   ' "0" = USB HID (CP2110), altrimenti porta seriale
    Public fg_connesso As Integer = -1      ' -1 non connesso, 0 ricerca, 1 connesso
    Public fg_Rx As Integer
    Public fg_cmdHID_manual As Boolean
    Public fg_seriale_libera As Boolean = True
    Public comandoInviato As String = ""

    ' USB HID CP2110
    Public Const VID As UShort = &H10C4US
    Public Const PID As UShort = &HEA80US
    Public Status_HID_CP2110 As Integer
    Public m_hidUart As IntPtr = IntPtr.Zero
    Public numDevices As UInteger
    Public m_partNumber As Byte
    Public m_version As Byte
    ''' <summary>
    ''' Upper bound 259 gives a 260-byte buffer (indices 0 to 259).
    ''' </summary>
    Public DeviceString(259) As Byte
    Public SerialNumberString As String = ""
    Public VIDString As String = ""
    Public PIDString As String = ""
    Public PATHString As String = ""
    Public MANUFACTURERString As String = ""
    Public PRODUCTString As String = ""
    Public Language As String = "ENG"
    ''' <summary>
    ''' CaricaStatistica swaps "." for this separator in the max and min text, so the same cells
    ''' convert back to numbers under the current culture when the differences are computed.
    ''' </summary>
    Public SeparatoreDecimale As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator

    '-------------------------------------------
    ' MySQL
    '-------------------------------------------
    Public MySQL_Connection As MySqlConnection = New MySqlConnection()
    Public MySQL_VisualizzaDati_Connection As MySqlConnection = New MySqlConnection()
    Public fg_MySQL_Connect As Boolean
    Public Server_MySQL_Text As String = "127.0.0.1"
    Public Port_MySQL_Text As String = "23306"
    Public UserId_MySQL_Text As String = "root"
    Public Password_MySQL_Text As String = ""
    Public Const tb_addressbook As String = "addressbook"
    ''' <summary>
    ''' The table name is the element name that DataTable.WriteXml writes and ReadXml expects.
    ''' </summary>
    Public dataCurr_MySQL As New DataTable("MySQL_CurrentSession")
    Public fg_first_Mysql_connection As Boolean
    Public fg_creoDataBase_InfoNet_MySQL As Boolean
    Public fg_creoDataBase_DatiNet_MySQL As Boolean
    Public clo_default As Double = 1.0
    Public met_default As Double = 1.0
    Public nID As String = "1"

    ' chiave con cui viene cifrata la password MySQL salvata in MySQL_CurrentSession.xml
    Public Const passPhrase As String = "RenviFen MySQL session"
    Public Const saltValue As String = "RenviFenSession"
    Public Const hashAlgorithm As String = "SHA1"
    Public Const passwordIterations As Integer = 2
    Public Const initVector As String = "RnvF-MySQL-2026!"
    Public Const keySize As Integer = 256

    '-------------------------------------------
    ' Strumento connesso / file caricato
    '-------------------------------------------
    Public NomeFirmwareA As String = ""
    Public NomeFirmwareB As String = ""
    Public NomeFirmwareB1 As String = ""
    Public NomeFirmwareC As String = ""
    Public NomeFirmwareD As String = ""
    Public NomeFirmwareE As String = ""
    Public NomeFirmwareCO2 As String = ""
    Public NomeFirmwareCO2Compatto As String = ""
    Public NomeFirmwareCO2CompattoNoRH As String = ""
    Public Prog_A As String = ""
    Public Prog_B As String = ""
    Public Prog_B1 As String = ""
    Public Prog_C As String = ""
    Public Prog_IAQ As String = ""
    Public Prog_IAQ_Compatto As String = ""
    Public Prog_IAQ_Compatto_No_RH As String = ""
    Public NomeFirmware3TC As String = ""
    Public ProgrammaOperativo As String = ""
    Public NomeProgramma As String = ""
    Public DescrizioneStrumento As String = ""
    Public InstrumentDescription As String = ""
    Public model_name_high As String = ""
    Public model_name_low As String = ""
    Public firmware_ver As String = ""
    ''' <summary>
    ''' ImpostaRateMonitor checks whether the HIGH part contains "A" and only then converts the LOW
    ''' part with Convert.ToInt16. For such firmware, LOW must be digits within Int16 range, or the
    ''' monitor setup throws.
    ''' </summary>
    Public firmware_ver_HIGH As String = ""
    Public firmware_ver_LOW As String = ""
    Public firmware_date As String = ""
    Public sernum_rx As String = ""
    Public UserId As String = ""
    Public Load_model_name_high As String = ""
    Public Load_model_name_low As String = ""
    Public Load_firmware_ver As String = ""
    Public Load_firmware_ver_High As String = ""
    Public Load_firmware_ver_Low As String = ""
    Public Load_firmware_date As String = ""
    Public Load_sernum_rx As String = ""
    Public Load_UserId As String = ""
    Public SampleInterval As String = ""
    Public DescriptionFile As StructDescriptionFile
    ''' <summary>
    ''' 64 elements (0 to 63), as many as the ProbeType/ProbeCal/ProbeSN column triples in
    ''' Template_Infonet.
    ''' </summary>
    Public DescriptionCh(63) As StructDescriptionCh

    '-------------------------------------------
    ' Misure
    '-------------------------------------------
    Public Misura(0) As RecordMisura
    Public MisuraIAQ(0) As RecordMisuraIAQ
    Public MisDiscomfort(0) As RecordMisuraDisc
    Public MisDiscomfortB1(0) As RecordMisuraDiscB1
    Public MisuraC(0) As RecordMisuraC
    Public MisuraC1(0) As RecordMisuraC1
    Public MisuraC2(0) As RecordMisuraC2
    Public MisuraC3(0) As RecordMisuraC2
    ''' <summary>
    ''' 64 entries, the same count as ValRx, BufferMarker and the Valore*Ambiente arrays.
    ''' </summary>
    Public NumeroRecord(63) As Integer
    Public PrimoCampione As RecordMisura
    Public UltimoCampione As RecordMisura
    Public NumeroCampioni As Integer
    Public NumeroGrandezze As Integer
    Public ValoreMedioAmbiente(63) As tipomis
    Public ValoreMaxAmbiente(63) As tipomis
    Public ValoreMinAmbiente(63) As tipomis
    Public ValoreDvStAmbiente(63) As tipomis
    Public PMV As Double
    Public PPD As Double
    ''' <summary>
    ''' 321 entries (0 to 320). EstraiTypeMeasRes searches it from the top, so any index up to 320
    ''' can become a measure code. Entries left Nothing never compare equal to a name.
    ''' </summary>
    Public StringaMisura(320) As String
    Public StringaScale(19) As String
    Public StringaScroll(20) As String
    ''' <summary>
    ''' CaricaStatistica reads only Rows(0) of these four tables, column by column at the same
    ''' positions, so all four need the same column order. Each dtStatMax column name, less "max_",
    ''' must name a text_ column of the data viewer.
    ''' </summary>
    Public dtStatAvg As New DataTable
    Public dtStatMax As New DataTable
    Public dtStatMin As New DataTable
    Public dtStatStd As New DataTable
    Public AnalisiTipoAmbiente As Integer

    ' unità di misura delle grandezze
    Public UnitMeasTemp As String = "°C"
    Public UnitMeasTw As String = "°C"
    Public UnitMeasDewPoint As String = "°C"
    Public UnitMeasRh As String = "%"
    Public UnitMeasPressure As String = "hPa"
    Public UnitMeasPrDiff As String = "Pa"
    Public UnitMeasVelocity As String = "m/s"
    Public UnitMeasFluxVelocity As String = "m/s"
    Public UnitMeasFlusso As String = "W/m2"
    Public UnitMeasLux As String = "lux"
    Public UnitMeasCO2 As String = "ppm"
    Public UnitMeasCO As String = "ppm"
    Public UnitMeasAh As String = "g/m3"
    Public UnitMeasMr As String = "g/kg"
    Public UnitMeasHentalpy As String = "kJ/kg"
    Public UnitMeasLux1 As String = "lux"
    Public UnitMeasPotenza As String = "W/m2"
    Public UnitMeasAltezza As String = "m"
    Public UnitMeasMassa As String = "kg"
    Public UnitMeasTempo As String = "min"
    Public UnitMeasVelocita As String = "m/s"

    '-------------------------------------------
    ' Soggetto
    '-------------------------------------------
    Public CaratteristicheSoggetto As StructSoggetto
    Public Icl_clo_tot As Double
    Public EnMet_Wm2 As Double
    Public Rend As Double
    Public Postura As Integer = 1
    Public AbbFr As String
    Public Abbp As String = "0"
    Public D_bool As Boolean
    Public Ddefdir_bool As Boolean
    Public Ddefspeed_bool As Boolean
    Public fg_CaricoDatiSoggetto As Boolean
    Public var_app(20) As Double
    ''' <summary>
    ''' 12 slots (0 to 11), the same size as grafo.
    ''' </summary>
    Public grafo_elaborazione(11) As StructGrafo
    Public flag_AbbFr As Integer
    Public flag_Ap(7) As Boolean
    Public StatoInserimentoDati As Integer
    Public TipoDiVestiario As String = ""
    Public TipoDiAttivita As String = ""
    Public strVest As String = ""
    Public strVestVal As String = ""
    Public strActiv As String = ""
    Public strActivVal As String = ""
    Public LoadVest As String = ""
    Public LoadVestVal As String = ""
    Public LoadActiv As String = ""
    Public LoadActivVal As String = ""
    Public LoadRendVal As String = ""
    Public fg_AutoLoad_Met_Clo As Boolean
    Public fg_loadParameters As Integer
    Public RicettaMetClo As StructRicetta
    ''' <summary>
    ''' Limits on clo and met, a lower bound for met and a cap on mechanical efficiency. They are
    ''' fields rather than constants, so code can change them at run time.
    ''' </summary>
    Public MAX_VAL_CLO As Double = 2
    Public MAX_VAL_MET As Double = 4
    Public MIN_VAL_MET As Double = 0.8
    Public MAX_VAL_REND_MECC As Double = 25
    Public MetabolismoCalcolato As Double
    Public WBGTeffCalcolato As Double

    '-------------------------------------------
    ' Grafici (una voce per curva)
    '-------------------------------------------
    Public NumeroMisure As Integer
    Public Colore_Sfondo_Grafici_Visualizzazione As Color = Color.White
    Public Colore_Assi_Grafici_Visualizzazione As Color = Color.Gray
    Public flag_marker_elaborazione As Boolean
    ''' <summary>
    ''' Per-curve arrays, declared without size and so Nothing until ReDim; index n in each refers
    ''' to the same curve. They match the columns of the chart_ table in Template_Chart, from
    ''' col_curvename to col_shadow_b_show.
    ''' </summary>
    Public curveName() As String
    Public curveText() As String
    Public curveCollection() As String
    Public fg_ShowCurve() As Boolean
    Public fg_ShowMarker() As Boolean
    Public colorCurve() As Color
    Public curveWidth() As UInt32
    Public fg_FirstAxis() As Boolean
    Public fg_FirstAxis_AutoScale() As Boolean
    Public valMin_FirstAxis() As Int32
    Public valMax_FirstAxis() As Int32
    Public fg_SecondAxis() As Boolean
    Public fg_SecondAxis_AutoScale() As Boolean
    Public valMin_SecondAxis() As Int32
    Public valMax_SecondAxis() As Int32
    Public fg_NewAxis() As Boolean
    Public fg_NewAxis_AutoScale() As Boolean
    Public valMin_NewAxis() As Int32
    Public valMax_NewAxis() As Int32
    Public fg_MultiChart() As Boolean
    Public type_meas() As Int32
    Public unit_meas() As Int32
    Public fg_alarm_a_show() As Boolean
    Public val_alarm_a() As Int32
    Public fg_shadow_alarm_a() As Int32
    Public fg_alarm_b_show() As Boolean
    Public val_alarm_b() As Int32
    Public fg_shadow_alarm_b() As Int32

    '-------------------------------------------
    ' Report
    '-------------------------------------------
    Public TipoDiReport As Integer
    Public DimStringaReport As Integer
    Public AnagraficaIntestazione As StructAnagrafica
    Public AnagraficaCliente As StructAnagrafica
    Public AnagraficaAutore As StructAnagrafica
    Public PMV_Visualizzato As String = ""
    Public PPD_Visualizzato As String = ""
    Public ScalaSensazioneTermica As String = ""
    Public FileNameLogo As StructLogo
    Public TextBox_titolo As String = ""
    Public TextBox_sottotitolo As String = ""
    Public TextBox_redatto As String = ""
    Public TextBox_verificato As String = ""
    Public TextBox_approvato As String = ""
    Public TextBox_titolo_note As String = ""
    Public TextBox_testo_note As String = ""
    Public TextBox_standards As String = ""
    Public TextBox_application_scope As String = ""
    Public TextBox_header_1 As String = ""
    Public TextBox_header_2 As String = ""
    Public TextBox_header_3 As String = ""
    Public TextBox_footer As String = ""
    Public TextBox_nome_cognome As String = ""
    Public TextBox_username As String = ""
    Public ComboBox_redatto_cfr As String = ""
    Public ComboBox_verificato_cfr As String = ""
    Public ComboBox_approvato_cfr As String = ""
    Public PictureBox_firma_cfr As String = ""
    Public apr As String = ""
    Public vfc As String = ""
    Public fg_CheckBox_titolo As Boolean
    Public fg_CheckBox_sottotitolo As Boolean
    Public fg_CheckBox_redatto As Boolean
    Public fg_CheckBox_verificato As Boolean
    Public fg_CheckBox_approvato As Boolean
    Public fg_CheckBox_titolo_note As Boolean
    Public fg_CheckBox_testo_note As Boolean
    Public fg_CheckBox_standards As Boolean
    Public fg_CheckBox_application_scope As Boolean
    Public fg_CheckBox_stampa_copertina As Boolean
    Public fg_CheckBox_stampa_dati As Boolean
    Public fg_CheckBox_stampa_grafici As Boolean
    Public fg_CheckBox_stampa_statistica As Boolean
    Public fg_CheckBox_stampa_statistica_giornaliera As Boolean
    Public fg_CheckBox_MKT_giornaliero As Boolean
    Public fg_CheckBox_one_graph As Boolean
    Public fg_CheckBox_Y_axis As Boolean
    Public fg_CheckBox_datetime As Boolean
    Public fg_CheckBox_nome_cognome As Boolean
    Public fg_CheckBox_username As Boolean
    Public fg_CheckBox_firma_cfr As Boolean
    Public fg_CheckBox_redatto_cfr As Boolean
    Public fg_CheckBox_verificato_cfr As Boolean
    Public fg_CheckBox_approvato_cfr As Boolean

    '-------------------------------------------
    ' Stato del programma
    '-------------------------------------------
    Public BackWorkers() As BackgroundWorker
    Public NumBackWorkers As Integer
    Public Agg_SW_Eseguito As Boolean
    Public NumBackWorkersDone As Integer
    Public fg_monitor As Boolean
    Public fg_connection_request As Boolean
    Public fg_RicercaAutomatica As Boolean
    Public fg_Select_device_show_on_connect As Boolean
    Public fg_HD32_3TC_device_selected As Boolean



    '-------------------------------------------
    ' Licenza
    '-------------------------------------------
    Public Licenza(5) As Boolean
    Public LicenzaValida As Boolean
    Public visualizzaLic As Boolean
    Public AttivazioneProdotti(5) As Boolean
    Public FlagFormModuliDaAttivare As Integer
    Public SerialNumDecod_1(5) As String
    Public RichiestaDL(5) As Boolean
    Public RichiestaCodiceSN As String = ""
    Public NomeRivenditore As String = ""
    Public IndirizzoCliente As StructIndirizzo

    '-------------------------------------------
    ' Monitor
    '-------------------------------------------
    Public RateMonitor As tipomis = New tipomis With {.Value = 1000}   ' intervallo di acquisizione in ms
    ''' <summary>
    ''' Only START in ImpostaRateMonitor sets these: Graf_1 always True, and Graf_2 and Graf_3 from
    ''' its two check boxes.
    ''' </summary>
    Public Graf_1 As Boolean
    Public Graf_2 As Boolean
    Public Graf_3 As Boolean
    ''' <summary>
    ''' 12 slots, one per ImpostaRateMonitor combo box. All start at indice 0, which that form reads
    ''' as "no saved choice" and replaces with the default order.
    ''' </summary>
    Public grafo(11) As StructGrafo
    Public xcurve(3) As tipomis
    Public xtick As Integer
    Public ValRx(63) As String
    Public BufferMarker(63) As String
    Public NumberLog As Integer
    Public strDateLog As String = ""
    Public misura_x As RecordMisura
    Public misura_c As RecordMisuraC
    Public misura_c1 As RecordMisuraC1
    Public misura_c2 As RecordMisuraC2

    '-------------------------------------------
    ' Tabelle di configurazione abbigliamento / attività (CaricaTabelle)
    '-------------------------------------------
    Public Tabella_Conf_AttB() As StructTabella1
    Public Tabella_Conf_AttBVal() As StructTabella1
    Public Tabella_Conf_AttE() As StructTabella1
    Public Tabella_Conf_AttESub1() As StructTabella1
    Public Tabella_Conf_AttEVal() As StructTabella1
    Public Tabella_Conf_VestB1() As StructTabella1
    Public Tabella_Conf_VestB1Val() As StructTabella1
    Public Tabella_Conf_VestB2() As StructTabella1
    Public Tabella_Conf_VestB2Val() As StructTabella1
    Public Tabella_Conf_VestB3() As StructTabella1
    Public Tabella_Conf_VestG() As StructTabella1
    Public Tabella_Conf_VestL() As StructTabella1
    ''' <summary>
    ''' Row counts from LeggiTabella, one less than the length of the matching array.
    ''' </summary>
    Public DIM_ATTB As Integer
    Public DIM_ATTBVAL As Integer
    Public DIM_ATTE As Integer
    Public DIM_ATTE_SUB1 As Integer
    Public DIM_ATTE_VAL As Integer
    Public DIM_VESTB1 As Integer
    Public DIM_VESTB_VAL As Integer
    Public DIM_VESTB2 As Integer
    Public DIM_VESTB2VAL As Integer
    Public DIM_VESTB3 As Integer
    Public DIM_VESTG As Integer
    Public DIM_VESTL As Integer

    '-------------------------------------------
    ' Tipi e unità di misura delle intestazioni dei file dati
    '-------------------------------------------

    ' unità riconosciute; l'indice è il codice salvato nel database (UM_x, col_unitmeas), 0 = nessuna
    Public unitMeas() As String = {"", "°C", "°F", "K", "%", "hPa", "mbar", "kPa", "Pa", "mmHg", "inchHg",
                                   "m/s", "km/h", "ft/min", "mph", "knot", "W/m2", "lux", "fcd", "ppm",
                                   "mg/m3", "µg/m3", "g/m3", "g/kg", "kJ/kg"}

    ' grandezze dei programmi HD32.1 B e C che non hanno un codice in StringaMisura: codici 256 + indice
    Private ReadOnly GrandezzeHD32_1() As String = {"Th", "Tb", "Tn", "Tk", "Tf", "Tp", "DT", "P",
                                                    "Lx", "Lx_1", "Lx_2", "Trh", "Fl", "Tv"}

    ' restituisce il codice dell'unità di misura letta nell'intestazione; il simbolo del grado può
    ' mancare o essere illeggibile (" C" = "°C"); 0 se l'unità non è tra quelle note
    Public Function EstraiUnitMeas(ByVal unita As String) As Integer
        ' Example: " °C " and " C" both become "C". The trimmed characters are signs that a wrong
        ' text encoding can leave in front of the unit, including the Unicode replacement
        ' character.
        Dim u As String = unita.Trim.TrimStart("°"c, "º"c, "?"c, "Â"c, ChrW(&HFFFD)).Trim
        ' The loop starts at 1, so the empty entry 0 never matches. Each entry loses its own "°"
        ' before the case-insensitive compare, so "C" matches "°C" (1) and "f" matches "°F" (2).
        ' No match returns 0.
        For i = 1 To unitMeas.Length - 1
            If String.Compare(unitMeas(i).TrimStart("°"c), u, True, CultureInfo.InvariantCulture) = 0 Then Return i
        Next
        Return 0
    End Function

    ' dal simbolo della grandezza (es. "Ta", "WBGT(i)", "PMV") ricava il codice del tipo di misura e la
    ' risoluzione (decimali). Il codice è l'indice in StringaMisura, cercato dal più alto (i codici 300
    ' e seguenti sono quelli del modulo misure: Ta 303, Tg 302, Tr 308...); "255" = grandezza sconosciuta
    Public Sub EstraiTypeMeasRes(ByVal nome As String, ByRef tipo As String, ByRef risoluzione As Integer)
        nome = nome.Trim
        tipo = "255"
        ' If the same symbol sits at several indices, Exit For keeps the highest one.
        For i = StringaMisura.Length - 1 To 0 Step -1
            If String.Compare(StringaMisura(i), nome, True, CultureInfo.InvariantCulture) = 0 Then
                tipo = i.ToString(CultureInfo.InvariantCulture)
                Exit For
            End If
        Next
        ' Only symbols unknown to StringaMisura reach the HD32.1 list. If neither list has the
        ' name, tipo stays "255", the same value Template_Infonet and Template_Chart use as the
        ' default type.
        If tipo = "255" Then
            For i = 0 To GrandezzeHD32_1.Length - 1
                If String.Compare(GrandezzeHD32_1(i), nome, True, CultureInfo.InvariantCulture) = 0 Then
                    tipo = (256 + i).ToString(CultureInfo.InvariantCulture)
                    Exit For
                End If
            Next
        End If
        ' Resolution depends on the name alone, not on tipo. "PMV" and "Va" (any case) get 2
        ' decimals, and every other name, known or not, gets 1.
        Select Case nome.ToUpperInvariant
            Case "PMV", "VA"
                risoluzione = 2
            Case Else
                risoluzione = 1
        End Select
    End Sub

    ' colore di default della curva n-esima di un grafico
    Public Function ListColor(ByVal n As Integer) As Color
        ' 16 colours. n Mod 16 wraps, so curve 16 is red again and 17 is blue. A negative n gives
        ' a negative remainder (-1 Mod 16 = -1), and the index throws.
        Dim colori() As Color = {Color.Red, Color.Blue, Color.Green, Color.Orange, Color.Magenta, Color.Brown,
                                 Color.DarkCyan, Color.Olive, Color.Purple, Color.DeepPink, Color.Navy,
                                 Color.DarkGreen, Color.Goldenrod, Color.SteelBlue, Color.Crimson, Color.Black}
        Return colori(n Mod colori.Length)
    End Function

    '-------------------------------------------
    ' Modelli SQL delle tabelle MySQL
    '-------------------------------------------

    ' tabella infonet: una riga per file dati importato (tabella data_...), con descrizione dello
    ' strumento, tipo/testo/unità delle 64 misure (Type_n, Text_n, Um_n) e sonde dei 64 canali
    Public Function Template_Infonet(ByVal db_name As String) As String
        ' db_name goes into the statement as it is, so it must be a valid schema name. TableName
        ' is the primary key, so a second plain INSERT for the same data table fails. IF NOT
        ' EXISTS leaves an existing infonet untouched, whatever its columns.
        Dim q As New System.Text.StringBuilder
        q.Append($"CREATE TABLE IF NOT EXISTS {db_name}.infonet (")
        q.Append("TableName VARCHAR(190) NOT NULL, TableText TEXT, ProjectName TEXT, Header TEXT, FileType VARCHAR(50), ")
        q.Append("Modified VARCHAR(50), Size VARCHAR(50), DumpLog TEXT, InstrType VARCHAR(50), InstrModel TEXT, ")
        q.Append("InstrSubModel TEXT, InstrFirmVer VARCHAR(50), InstrFirmDate VARCHAR(50), InstrSN VARCHAR(50), ")
        q.Append("UserCode VARCHAR(50), Met TEXT, Clo TEXT, Turb TEXT, Cal TEXT, RecStruct VARCHAR(50), LogInterval INT, ")
        ' Columns are numbered 1 to 64. Type defaults to 255, the code EstraiTypeMeasRes gives an
        ' unknown measure.
        For i = 1 To 64
            q.Append($"Type_{i} VARCHAR(8) NULL DEFAULT '255', Text_{i} TEXT, Um_{i} INT NULL DEFAULT '255', ")
        Next
        For i = 1 To 64
            q.Append($"ProbeType_{i} TEXT, ProbeCal_{i} TEXT, ProbeSN_{i} TEXT, ")
        Next
        q.Append("PRIMARY KEY (TableName)) ENGINE = MyISAM;")
        Return q.ToString
    End Function

    ' colonne di infonet nell'ordine dei valori scritti da ScriviInfoNET
    Public Function Template_Infonet_Col() As String
        ' 21 fixed columns, then 64 Type/Text/Um triples and 64 probe triples: 405 columns, in the
        ' same order as Template_Infonet. An INSERT's values must follow this order. The leading
        ' and trailing spaces let it be joined between a table name and VALUES.
        Dim q As New System.Text.StringBuilder
        q.Append(" (TableName,TableText,ProjectName,Header,FileType,Modified,Size,DumpLog,InstrType,InstrModel,")
        q.Append("InstrSubModel,InstrFirmVer,InstrFirmDate,InstrSN,UserCode,Met,Clo,Turb,Cal,RecStruct,LogInterval")
        For i = 1 To 64
            q.Append($",Type_{i},Text_{i},Um_{i}")
        Next
        For i = 1 To 64
            q.Append($",ProbeType_{i},ProbeCal_{i},ProbeSN_{i}")
        Next
        q.Append(") ")
        Return q.ToString
    End Function

    ' tabella chart_<tabella dati>: una riga per curva (o curva di una raccolta, "nome;raccolta")
    Public Function Template_Chart(ByVal db_name As String, ByVal tb_name As String) As String
        ' One chart_ table per data table and one row per curve. col_curvename is the primary key,
        ' so a curve name can appear only once. col_typemeas and col_unitmeas default to 255.
        Return $"CREATE TABLE IF NOT EXISTS {db_name}.chart_{tb_name} (" &
               "col_curvename VARCHAR(190) NOT NULL, col_curvetext TEXT, col_showcurve BIT(1) DEFAULT b'1', " &
               "col_curvecolor INT DEFAULT 0, col_curvewidth INT DEFAULT 1, col_showmarker BIT(1) DEFAULT b'0', " &
               "col_collection VARCHAR(190) DEFAULT '', " &
               "col_firstaxis BIT(1) DEFAULT b'1', col_firstaxis_autoscale BIT(1) DEFAULT b'1', col_firstaxis_min DOUBLE DEFAULT 0, col_firstaxis_max DOUBLE DEFAULT 100, " &
               "col_secondaxis BIT(1) DEFAULT b'0', col_secondaxis_autoscale BIT(1) DEFAULT b'1', col_secondaxis_min DOUBLE DEFAULT 0, col_secondaxis_max DOUBLE DEFAULT 100, " &
               "col_newaxis BIT(1) DEFAULT b'0', col_newaxis_autoscale BIT(1) DEFAULT b'1', col_newaxis_min DOUBLE DEFAULT 0, col_newaxis_max DOUBLE DEFAULT 100, " &
               "col_multichart BIT(1) DEFAULT b'0', col_typemeas INT DEFAULT 255, col_unitmeas INT DEFAULT 255, " &
               "col_alarm_a_show INT DEFAULT 0, col_alarm_a_value DOUBLE DEFAULT 0, col_shadow_a_show INT DEFAULT 0, " &
               "col_alarm_b_show INT DEFAULT 0, col_alarm_b_value DOUBLE DEFAULT 0, col_shadow_b_show INT DEFAULT 0, " &
               "PRIMARY KEY (col_curvename)) ENGINE = MyISAM;"
    End Function

    ' colonne di chart_... nell'ordine dei valori scritti da ScriviInfoChart e Scrivi_InfoChart
    Public Function Template_Chart_col() As String
        ' 28 columns, in the order Template_Chart creates them. The per-curve arrays above hold
        ' one value for each.
        Return " (col_curvename,col_curvetext,col_showcurve,col_curvecolor,col_curvewidth,col_showmarker,col_collection," &
               "col_firstaxis,col_firstaxis_autoscale,col_firstaxis_min,col_firstaxis_max," &
               "col_secondaxis,col_secondaxis_autoscale,col_secondaxis_min,col_secondaxis_max," &
               "col_newaxis,col_newaxis_autoscale,col_newaxis_min,col_newaxis_max,col_multichart,col_typemeas,col_unitmeas," &
               "col_alarm_a_show,col_alarm_a_value,col_shadow_a_show,col_alarm_b_show,col_alarm_b_value,col_shadow_b_show) "
    End Function

    ' rubrica indirizzi: id (prima colonna) e i campi mostrati da FormRubrica
    Public Function Template_Address(ByVal db_name As String, ByVal tb_name As String) As String
        ' id is AUTO_INCREMENT, so rows are inserted without it and MySQL numbers them.
        Return $"CREATE TABLE IF NOT EXISTS {db_name}.{tb_name} (" &
               "id INT NOT NULL AUTO_INCREMENT, company VARCHAR(255) DEFAULT '', address VARCHAR(255) DEFAULT '', " &
               "city VARCHAR(255) DEFAULT '', province VARCHAR(255) DEFAULT '', country VARCHAR(255) DEFAULT '', " &
               "contact_person VARCHAR(255) DEFAULT '', tel_fax VARCHAR(255) DEFAULT '', email VARCHAR(255) DEFAULT '', " &
               "PRIMARY KEY (id));"
    End Function

    ' colonne della rubrica nell'ordine dei valori scritti da Form_addressBook
    Public Function Template_Address_Col() As String
        ' Leaves out id, which the table fills itself, so eight values are expected.
        Return " (company,address,city,province,country,contact_person,tel_fax,email) "
    End Function

    '-------------------------------------------
    ' File dati
    '-------------------------------------------

    ' chiude il file dati da salvare: dopo la riga "-->End of Log Session" accoda la riga del codice
    ' (numero di serie dello strumento) e l'impronta SHA1 del testo che la precede. FormSplit toglie
    ' l'impronta dal file, ricalcola lo SHA1 del resto e così scopre se il file è stato modificato.
    Public Function InserisciCodice(ByVal testo As String, ByVal codice As String) As String
        ' Adds a CRLF only if the text does not already end with a line break, so the code stands
        ' on its own line. Example: "…Session" becomes "…Session\r\n" + code + "\r\n", and the
        ' hash of all that is then appended with no line break after it.
        If Not (testo.EndsWith(vbLf) Or testo.EndsWith(vbCr)) Then testo &= vbCrLf
        testo &= codice & vbCrLf
        ' The hash is computed before it is appended and covers the code line too, so a changed
        ' serial number is also detected.
        Return testo & FormAmbientiSeveriCaldi.ComputeSHA1(testo)
    End Function

    '-------------------------------------------
    ' Tabelle e stringhe
    '-------------------------------------------

    ' carica le tabelle di configurazione di abbigliamento e attività (nomi NOME_TAB_n di Module3) dai
    ' file <nome tabella>.xml (DataTable con schema) della cartella RenviFen\Microclima del programma,
    ' dove stanno anche le immagini dei capi. Ogni tabella ha in fondo un elemento vuoto in più, che
    ' chiude i cicli "Do Until ... IdKey <> ..." dei form.
    Public Sub CaricaTabelle()
        ' Each DIM_ gets the row count, and the matching array has one element more.
        DIM_ATTB = LeggiTabella(NOME_TAB_1, Tabella_Conf_AttB)
        DIM_ATTBVAL = LeggiTabella(NOME_TAB_2, Tabella_Conf_AttBVal)
        DIM_ATTE = LeggiTabella(NOME_TAB_3, Tabella_Conf_AttE)
        DIM_ATTE_SUB1 = LeggiTabella(NOME_TAB_4, Tabella_Conf_AttESub1)
        DIM_ATTE_VAL = LeggiTabella(NOME_TAB_5, Tabella_Conf_AttEVal)
        DIM_VESTB1 = LeggiTabella(NOME_TAB_6, Tabella_Conf_VestB1)
        DIM_VESTB_VAL = LeggiTabella(NOME_TAB_7, Tabella_Conf_VestB1Val)
        DIM_VESTB2 = LeggiTabella(NOME_TAB_8, Tabella_Conf_VestB2)
        DIM_VESTB2VAL = LeggiTabella(NOME_TAB_9, Tabella_Conf_VestB2Val)
        DIM_VESTB3 = LeggiTabella(NOME_TAB_10, Tabella_Conf_VestB3)
        DIM_VESTG = LeggiTabella(NOME_TAB_11, Tabella_Conf_VestG)
        DIM_VESTL = LeggiTabella(NOME_TAB_12, Tabella_Conf_VestL)
    End Sub

    ' legge una tabella di configurazione e restituisce il numero di righe (file mancante = 0 righe)
    Private Function LeggiTabella(ByVal nome As String, ByRef tabella() As StructTabella1) As Integer
        Dim dt As New DataTable
        ' Looked up in the program's own folder, not in DirectFiles or the working folder.
        Dim percorso As String = Path.Combine(My.Application.Info.DirectoryPath, "RenviFen", "Microclima", nome & ".xml")
        ' A missing file leaves dt empty: the array becomes one empty element and the count is 0.
        If File.Exists(percorso) Then dt.ReadXml(percorso)
        ' ReDim with upper bound Rows.Count gives Rows.Count + 1 elements. With 5 rows, elements 0
        ' to 4 are filled and element 5 keeps every field Nothing.
        ReDim tabella(dt.Rows.Count)
        For i = 0 To dt.Rows.Count - 1
            Dim r As DataRow = dt.Rows(i)
            tabella(i).IdKey = Campo(r, "IdKey")
            tabella(i).IdVal = Campo(r, "IdVal")
            tabella(i).IdIdent = Campo(r, "IdIdent")
            tabella(i).Descrizione = Campo(r, "Descrizione")
            tabella(i).Val1 = Campo(r, "Val1")
            tabella(i).Val2 = Campo(r, "Val2")
            tabella(i).Val3 = Campo(r, "Val3")
            tabella(i).Val4 = Campo(r, "Val4")
            tabella(i).Icona = Campo(r, "Icona")
            tabella(i).Tipo = Campo(r, "Tipo")
            tabella(i).Fibra = Campo(r, "Fibra")
        Next
        Return dt.Rows.Count
    End Function

    Private Function Campo(ByVal r As DataRow, ByVal colonna As String) As String
        ' A column missing from the file gives "", and a DBNull value also gives "" through
        ' ToString, so a read row has no field left Nothing.
        If r.Table.Columns.Contains(colonna) Then Return r(colonna).ToString
        Return ""
    End Function

    ' carica in ModuleVarReportWBGT.StringaReport le stringhe del report del tipo dato (TipoReport),
    ' dal file Stringhe_<tipo>[_<lingua>].txt di DirectFiles (italiano e lingue senza file: file base)
    Public Sub CaricaStringhe(ByVal tipo As Integer)
        Dim nomi() As String = {"PMV", "Discomfort", "WBGT", "SevCaldi", "SevFreddi", "DR"}
        ' Outside 0 to 5, nothing is loaded and StringaReport keeps what it had.
        If tipo < 0 Or tipo >= nomi.Length Then Exit Sub
        Dim spath As String = $"{DirectFiles}\Stringhe_{nomi(tipo)}.txt"
        ' Only these five codes have their own file; any other Language, Italian included, uses
        ' the base file.
        Select Case Language
            Case "SPA", "BRA", "POR", "ENG", "FRA"
                spath = $"{DirectFiles}\Stringhe_{nomi(tipo)}_{Language}.txt"
        End Select
        ' A missing file leaves StringaReport and DimStringaReport unchanged.
        If Not File.Exists(spath) Then Exit Sub
        ' CRLF becomes CR before the split on CR, so both CRLF and a lone CR end a line, while a
        ' lone LF stays inside a line. A final line break gives a last empty element.
        Dim righe() As String = File.ReadAllText(spath, System.Text.Encoding.UTF8).Replace(vbCrLf, vbCr).Split(CR)
        ' Copies at most as many lines as StringaReport holds. Extra lines are dropped, and slots
        ' past the last line read keep their old text.
        For i = 0 To Math.Min(righe.Length, ModuleVarReportWBGT.StringaReport.Length) - 1
            ModuleVarReportWBGT.StringaReport(i) = righe(i)
        Next
        ' Last index of the lines read, counted before the copy limit: 10 lines give 9 even if
        ' StringaReport is shorter.
        DimStringaReport = righe.Length - 1
    End Sub

End Module
