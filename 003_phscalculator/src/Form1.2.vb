' Holds the state and startup of a form that gathers environmental, body and clothing inputs for a
' heat-stress calculation over up to 480 phases, and shows rounded results. Every working quantity
' is a field that starts as NaN, so any value that was never assigned carries NaN through later
' arithmetic instead of acting as zero. Form1_Load runs the setup in a fixed order: copy data
' files into a folder under the user's Documents, set all captions through StringaTesto, size and
' reset the phase arrays, then read ini_phs.txt. For a run, var_reset clears the grids and fields,
' input_phs_value copies the input controls into the fields, and print_phs_result needs finite
' values in the rectal temperature, sweat total and three duration-limit fields before it can fill
' the result labels.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Dim PHASE As Integer = 1

    Dim Duration As Double = Double.NaN

    ''' <summary>
    ''' Each field below stays NaN until something assigns it, which keeps a missing input visible
    ''' as NaN in every result that depends on it.
    ''' </summary>
    Dim _airTemperature As Double = Double.NaN               'temperatura
    Dim _radiantTemperature As Double = Double.NaN                 'temperatura radiante
    Dim _airVelocity As Double = Double.NaN                 'velocita'aria
    ''' <summary>
    ''' var_reset does not reset this field; it changes only when input_phs_value copies
    ''' RelativeHumidityInput into it.
    ''' </summary>
    Dim _relativeHumidity As Double = Double.NaN                 'umidita relativa
    Dim _vapourPressure As Double = Double.NaN           'pressione vapore
    Dim accl As Double = Double.NaN                'acclimatazione
    Dim Drink As Double = Double.NaN               'acqua da bere
    Dim _Height As Double = Double.NaN           'altezza
    Dim weight As Double = Double.NaN           'massa
    Dim _metabolicRate As Double = Double.NaN           'tasso metabolico
    Dim _clothingInsulation As Double = Double.NaN           'isolamanto vestiti
    Dim posture As Double = Double.NaN
    Dim imst As Double = Double.NaN           'Indice permeabilita' statica
    ''' <summary>
    ''' Filled from ExposedSkinAreaInput in input_phs_value, whatever the field name says.
    ''' </summary>
    Dim _clothingPermeability As Double = Double.NaN       'Proporizione pelle coperta 
    Dim _reflectivity As Double = Double.NaN            'riflettivita dei vestiti
    Dim THETA As Double = Double.NaN            'angolo theta
    Dim Walksp As Double = Double.NaN       'velocita' cammino
    Dim Work As Double = Double.NaN          'lavoro meccanico
    Dim _bodySurfaceArea As Double = Double.NaN          'supericie corporea
    Dim spHeat As Double = Double.NaN          'capacita termica specifica
    Dim _sweatPredicted As Double = Double.NaN          'perdita di sudore prevista
    Dim SWtot As Double = Double.NaN          'perdita di sudore reale
    Dim _rectalTemperature As Double = Double.NaN          'temperatura rettale

    Dim _coreTemperature As Double = Double.NaN          'temperatura centrale
    Dim _skinTemperature As Double = Double.NaN          'temperatura pelle
    Dim Tcreq As Double = Double.NaN            'temperatura richiesta
    Dim _weightedSkinCoreTemperature As Double = Double.NaN
    Dim Dlimtre As Double = Double.NaN         'Durata ammissibile temperatura 
    Dim Dlimloss50 As Double = Double.NaN       'Durata ammissibile perdita di liquidi al 50%
    Dim Dlimloss95 As Double = Double.NaN       'Durata ammissibile perdita di liquidi al 95%
    Dim Dmax50 As Double = Double.NaN           'Durata di sudore massima al 50%
    Dim Dmax95 As Double = Double.NaN          'Durata di sudore massima al 95%    
    ''' <summary>
    ''' These three constants have no value of their own here; like the rest they are NaN until
    ''' assigned and are reset to NaN by var_reset.
    ''' </summary>
    Dim ConstTeq As Double = Double.NaN         'Costante temperatura equivalente
    Dim ConstTsk As Double = Double.NaN         'Costante temperatura pelle      
    Dim ConstSW As Double = Double.NaN          'Costante dissudazione
    Dim _initialSkinTemperature As Double = Double.NaN             'temperatur cutanea iniziale
    Dim _initialRectalTemperature As Double = Double.NaN             'temperatur rettale iniziale
    Dim _initialCoreTemperature As Double = Double.NaN             'temperatur centrale iniziale
    Dim Tcreq0 As Double = Double.NaN           'temperature media iniziale
    Dim _initialWeightedTemperature As Double = Double.NaN
    Dim defspeed As Double = Double.NaN         'velocita' ambiente di default
    Dim defdir As Double = Double.NaN           'direzione cammino ambiente di default
    Dim Ardu As Double = Double.NaN             'Rapporto tra supericie del corpo nudo e superificie
    Dim SWmax As Double = Double.NaN            'Sudore massimo
    Dim Wmax As Double = Double.NaN             'Perdita di peso massima
    Dim Tcreqm As Double = Double.NaN
    Dim dStoreq As Double = Double.NaN          'Energia immagazzinata dovuta al vestiario
    Dim Tskeqcl As Double = Double.NaN          'Temperatura della pelle dovuta al vestiario
    Dim _skinEquilibriumNude As Double = Double.NaN          'Temperatura della pelle nudo
    Dim Tskeq As Double = Double.NaN            'Temperatura della pelle standard
    Dim _skinVapourPressure As Double = Double.NaN              'Pressione vapore a temperatura cutanea
    Dim Iclst As Double = Double.NaN            'Isolameno termico vestiario indossato statico
    Dim _clothingAreaFactor As Double = Double.NaN              'Area dei vestiti indossati
    Dim Iast As Double = Double.NaN             'Isolamento statico fra vestito ed aria
    Dim Itotst As Double = Double.NaN           'Isolamento totale statico
    Dim Var As Double = Double.NaN              'Velocita' relative dell'aria
    Dim Vaux As Double = Double.NaN             'Velocita' dell'aria interna
    Dim Waux As Double = Double.NaN             'Velocita' interna dell'aria
    Dim _clothingCorrection As Double = Double.NaN            'Correlatore convezione sul vestiario
    Dim _airLayerCorrection As Double = Double.NaN            'Correlatore convezione (spazio tra pelle ed esterno)
    Dim CORtot As Double = Double.NaN           'Correlatore convezione costante
    Dim Itotdyn As Double = Double.NaN          'Isolamento totale dinamico
    Dim IAdyn As Double = Double.NaN            'Isolamento dinamico termico
    Dim Icldyn As Double = Double.NaN           'Isolamento dinamico del vestiario 
    Dim _evaporationCorrection As Double = Double.NaN             'Correlatore dell'area del vestiario
    Dim _moistureInsulationDynamic As Double = Double.NaN            'Indice permeabilta' dinamico
    Dim _dynamicResistance As Double = Double.NaN            'Resistanza  alla perdita totale di evaporazione dinamica
    Dim Texp As Double = Double.NaN             'Temperatura di espirazione
    Dim Cres As Double = Double.NaN             'Calore latente
    Dim Eres As Double = Double.NaN             'Energia dovuta alla respirazione
    Dim _dynamicConvectiveHeat As Double = Double.NaN            'Coefficiente di convezione nudo
    Dim _auxResistance As Double = Double.NaN
    Dim _clothingResistance As Double = Double.NaN           'Fattore tenuta di indumenti colpiti dalla variazione di area
    Dim _clothingTemperature As Double = Double.NaN            'Temperatura superificie del vestito
    Dim _heatRadiation As Double = Double.NaN             'Irraggiameto termico in vestito
    Dim _nextClothingTemperature As Double = Double.NaN
    Dim Conv As Double = Double.NaN          'Scambio convettivo
    Dim _radiantHeatFlux As Double = Double.NaN          'Irraggiamento termico
    Dim Emax As Double = Double.NaN            'Massima evaporazione possibile
    Dim Ereq As Double = Double.NaN          'Richiesta di evaporazione
    Dim wreq As Double = Double.NaN            'Porzione di pelle bagnato
    Dim SWreq As Double = Double.NaN          'Sudore richiesta al rilascio di energia 
    Dim Eveff As Double = Double.NaN             'Porzione effettiva dell'evaporazione teoricamente possibile sulla superificie cutanea
    Dim _evaporationPotential As Double = Double.NaN            'Massa netta di perdita di acqua di evaporazione
    Dim dStorage As Double = Double.NaN       'Calore immagazzinato nel tempo
    Dim _nextCoreTemperature As Double = Double.NaN
    Dim _sweatTotalGrams As Double = Double.NaN       'Totale sudore
    ''' <summary>
    ''' Rounded result text, built by print_phs_result and copied into the matching result labels in
    ''' the same call.
    ''' </summary>
    Dim _labelRectalText As String = ""    ' temperatura rettale da mettere in label
    Dim _labelWaterLossText As String = ""     ' perdita totale liquidi da mettere in label
    Dim L_Dlimtre As String = ""
    Dim L_Dlimloss50 As String = ""
    Dim L_Dlimloss95 As String = ""
    ''' <summary>
    ''' True from field initialization until the last statement of Form1_Load, so during the whole
    ''' load sequence it reads True.
    ''' </summary>
    Dim fg_load As Boolean = True

    ''' <summary>
    ''' InitializeComponent runs here, so every control used in Form1_Load already exists when the
    ''' Load event fires.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Copies the named file from the application folder into directoryuser only when no copy is
    ''' there yet, so a file the user has already edited is never overwritten; directoryuser must be
    ''' set before the first call, and File.Copy throws if the source file is absent from the
    ''' application folder.
    ''' </summary>
    Private Sub Copiafile(ByVal nomefile As String)
        If Not System.IO.File.Exists(directoryuser & "\" & nomefile) Then
            System.IO.File.Copy(My.Application.Info.DirectoryPath & "\" & nomefile, directoryuser & "\" & nomefile)
        End If
    End Sub
    ''' <summary>
    ''' Makes sure the phs_model folder exists under My Documents, points directoryuser at it, then
    ''' seeds it with the data and template files the program ships with.
    ''' </summary>
    Private Sub Init_file()
        If Not (System.IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & "phs_model")) Then
            System.IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & "phs_model")
        End If
        ' Set after the folder is created and before any Copiafile call, because Copiafile builds
        ' both its existence check and its copy target from this path.
        directoryuser = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "phs_model")

        'copia file all'interno della directory utente
        Copiafile("white.png")
        Copiafile("demo.txt")
        ' The copies run one after another with no error handling, so an exception from one call
        ' skips every copy after it.
        Copiafile("phs_ISO7933_Annex_F_1.txt")
        Copiafile("phs_ISO7933_Annex_F_2.txt")
        Copiafile("phs_ISO7933_Annex_F_3.txt")
        Copiafile("phs_ISO7933_Annex_F_4.txt")
        Copiafile("phs_ISO7933_Annex_F_5.txt")
        Copiafile("phs_ISO7933_Annex_F_6.txt")
        Copiafile("phs_ISO7933_Annex_F_7.txt")
        Copiafile("phs_ISO7933_Annex_F_8.txt")
        Copiafile("phs_ISO7933_Annex_F_9.txt")
        Copiafile("phs_ISO7933_Annex_F_10.txt")
        Copiafile("galdetix.png")
        Copiafile("inireport.txt")
        Copiafile("Logo.txt")


    End Sub
    Private Function GetVersion(ByVal Version As String) As String
        Dim SplitVersion() As String 'array conterra' il numero di versione spezzato

        SplitVersion = Split(Version, ".") 'prende il numero di versione e lo spezza

        'converte il numero di versione al fine di poterlo comparare con quello in archivio
        GetVersion = String.Format("{0:00000}{1:00000}{2:00000}{3:00000}", Int(SplitVersion(0)), Int(SplitVersion(1)), Int(SplitVersion(2)), Int(SplitVersion(3)))
    End Function
    ''' <summary>
    ''' Ordering matters here: the language must be set and CaricaLabel run before any StringaTesto
    ''' lookup, and the phase arrays must be sized before init_phase_parameters and before the input
    ''' file is loaded.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim FILE_NAME As String
        ' Set again here so the flag reads True for the whole load, even though its declaration
        ' already starts it as True.
        fg_load = True  ' forzo disabilitazione button calcolo prima che form inizializzata
        ' Stores the current culture's decimal separator, for example "," under an Italian locale
        ' and "." under an English one.
        SeparatoreDecimale = System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator

        ' The language is fixed to "ITA" before CaricaLabel, so every caption below comes from
        ' that language.
        Language = "ITA"
        CaricaLabel()
        Init_file() 'directory e file vari
        Me.WindowState = FormWindowState.Maximized
        ToolStripStatusLabel1.Text = ""
        ToolStripStatusLabel1.ToolTipText = ""
        ' ReDim with upper bound 479 gives 480 elements, indexes 0 to 479, and without Preserve it
        ' discards anything the arrays held before.
        ReDim phs_valori(479)
        ReDim phase_parameters(479)
        ' Must follow the ReDim because it loops over phase_parameters.Length and writes into
        ' every element.
        init_phase_parameters()


        ' The grids and graphs all fill the same space, so only the Visible settings at the end of
        ' this method decide which one is seen.
        DataGridView1.Dock = DockStyle.Fill 'allineo la griglia verticale
        DataGridView2.Dock = DockStyle.Fill 'allineo la griglia verticale
        ZedGraphControl1.Dock = DockStyle.Fill
        ZedGraphControl2.Dock = DockStyle.Fill
        ZedGraphControl3.Dock = DockStyle.Fill

        'adeguo frasi che possono variare
        Button2.Text = StringaTesto(102)
        ToolTip2.SetToolTip(Button2, StringaTesto(103))
        ' Captions are fetched by numeric index; a wrong index silently shows the wrong text
        ' rather than failing.
        Me.Text = StringaTesto(0)
        ToolStripButton2.Text = StringaTesto(1) : ToolStripButton2.ToolTipText = StringaTesto(1)
        ToolStripButton1.Text = StringaTesto(2) : ToolStripButton1.ToolTipText = StringaTesto(2)
        ToolStripButton3.Text = StringaTesto(3) : ToolStripButton3.ToolTipText = StringaTesto(3)
        ToolStripButton6.Text = StringaTesto(4) : ToolStripButton6.ToolTipText = StringaTesto(4)
        ToolStripButton4.Text = StringaTesto(5) : ToolStripButton4.ToolTipText = StringaTesto(5)
        ToolStripButton5.Text = StringaTesto(6) : ToolStripButton5.ToolTipText = StringaTesto(6)
        Label63.Text = StringaTesto(7)

        DataGridView1.Columns(0).HeaderText = StringaTesto(8)
        DataGridView1.Columns(1).HeaderText = StringaTesto(9)
        DataGridView1.Columns(2).HeaderText = StringaTesto(10)
        DataGridView1.Columns(3).HeaderText = StringaTesto(11)
        DataGridView1.Columns(4).HeaderText = StringaTesto(12)
        DataGridView1.Columns(5).HeaderText = StringaTesto(13)
        DataGridView1.Columns(6).HeaderText = StringaTesto(14)

        Label26.Text = StringaTesto(15)
        Label7.Text = StringaTesto(16)
        Label8.Text = StringaTesto(17)
        Label10.Text = StringaTesto(18)

        ' These three labels use indexes 99 to 101 out of sequence, and indexes 99, 108 and 109
        ' are reused below for DataGridView2 column headers.
        Label3.Text = StringaTesto(99)
        Label4.Text = StringaTesto(100)
        Label5.Text = StringaTesto(101)
        Label9.Text = StringaTesto(19)
        Label11.Text = StringaTesto(20)
        Label13.Text = StringaTesto(21)
        Label15.Text = StringaTesto(22)
        Label14.Text = StringaTesto(23)
        Label16.Text = StringaTesto(24)
        Label12.Text = StringaTesto(25)
        Label6.Text = StringaTesto(26)
        Label17.Text = StringaTesto(27)
        Label18.Text = StringaTesto(28)
        Label19.Text = StringaTesto(29)
        Label20.Text = StringaTesto(30)
        Label21.Text = StringaTesto(31)
        Label22.Text = StringaTesto(32)

        Label27.Text = StringaTesto(33)
        Label29.Text = StringaTesto(34)
        Label31.Text = StringaTesto(35)
        Label33.Text = StringaTesto(36)
        Label35.Text = StringaTesto(37)
        Label37.Text = StringaTesto(38)
        Label41.Text = StringaTesto(39)
        Label43.Text = StringaTesto(40)
        Label45.Text = StringaTesto(41)
        Label47.Text = StringaTesto(42)
        Label57.Text = StringaTesto(43)
        Label59.Text = StringaTesto(44)
        Label61.Text = StringaTesto(45)

        Label28.Text = StringaTesto(46)
        Label30.Text = StringaTesto(47)
        Label32.Text = StringaTesto(48)
        Label34.Text = StringaTesto(49)
        Label36.Text = StringaTesto(50)
        Label38.Text = StringaTesto(51)
        Label40.Text = StringaTesto(52)
        Label42.Text = StringaTesto(53)
        Label44.Text = StringaTesto(54)
        Label46.Text = StringaTesto(55)
        Label48.Text = StringaTesto(56)
        Label50.Text = StringaTesto(57)
        Label52.Text = StringaTesto(58)
        Label54.Text = StringaTesto(59)
        Label56.Text = StringaTesto(60)
        Label58.Text = StringaTesto(61)
        Label60.Text = StringaTesto(62)
        Label62.Text = StringaTesto(63)
        Label24.Text = StringaTesto(108)
        Label25.Text = StringaTesto(109)

        Label65.Text = StringaTesto(105)
        Label66.Text = StringaTesto(106)

        DataGridView2.Columns(0).HeaderText = StringaTesto(64)
        DataGridView2.Columns(1).HeaderText = StringaTesto(65)
        DataGridView2.Columns(2).HeaderText = StringaTesto(66)
        DataGridView2.Columns(3).HeaderText = StringaTesto(67)
        DataGridView2.Columns(4).HeaderText = StringaTesto(68)
        DataGridView2.Columns(5).HeaderText = StringaTesto(69)
        DataGridView2.Columns(6).HeaderText = StringaTesto(70)
        DataGridView2.Columns(7).HeaderText = StringaTesto(71)
        DataGridView2.Columns(8).HeaderText = StringaTesto(72)
        DataGridView2.Columns(9).HeaderText = StringaTesto(73)
        DataGridView2.Columns(10).HeaderText = StringaTesto(74)
        DataGridView2.Columns(11).HeaderText = StringaTesto(75)
        DataGridView2.Columns(12).HeaderText = StringaTesto(76)
        DataGridView2.Columns(13).HeaderText = StringaTesto(77)
        DataGridView2.Columns(14).HeaderText = StringaTesto(78)
        DataGridView2.Columns(15).HeaderText = StringaTesto(79)
        DataGridView2.Columns(16).HeaderText = StringaTesto(80)
        DataGridView2.Columns(17).HeaderText = StringaTesto(81)
        ' The last three headers share their text with Label3, Label24 and Label25.
        DataGridView2.Columns(18).HeaderText = StringaTesto(99)
        DataGridView2.Columns(19).HeaderText = StringaTesto(108)
        DataGridView2.Columns(20).HeaderText = StringaTesto(109)

        'stringhe per output
        titolo_1 = StringaTesto(82)
        ' The titolo_* strings are stored here for later output rather than shown on a control.
        titolo_2 = StringaTesto(83)
        titolo_3 = StringaTesto(84)
        titolo_4 = StringaTesto(85)
        titolo_5 = StringaTesto(86)
        titolo_6 = StringaTesto(87)
        titolo_time = StringaTesto(88)
        titolo_data_input = StringaTesto(89)
        titolo_data_result = StringaTesto(90)

        ToolTip1.SetToolTip(Button1, StringaTesto(91))

        ToolStripButton7.Text = StringaTesto(92)
        ToolStripButton7.ToolTipText = StringaTesto(92)
        ' A colon is appended, so the label shows the looked-up text followed by ":".
        Label2.Text = StringaTesto(93) & ":"

        Label_text_finaltre.Text = StringaTesto(94)
        Label_text_waterloss.Text = StringaTesto(95)
        Label_text_dlimtre.Text = StringaTesto(96)
        Label_text_dlim50.Text = StringaTesto(97)
        Label_text_dlim95.Text = StringaTesto(98)

        ' Qui eseguo il caricamento del input dal file "ini_phs.txt"
        FILE_NAME = My.Application.Info.DirectoryPath & "\" & "ini_phs.txt"
        ' The input file is read from the application folder, not from directoryuser; only when
        ' Load_file returns True are the view and table built, and otherwise the form still
        ' finishes loading with the reset phase data.
        If (Load_file(FILE_NAME)) Then
            load_View()
            CreaTabella()
        End If

        ' Startup shows DataGridView1 and hides DataGridView2 and the first graph;
        ' ZedGraphControl2 and ZedGraphControl3 keep their designer visibility.
        DataGridView1.Visible = True
        DataGridView2.Visible = False
        ZedGraphControl1.Visible = False

        ' Last step of the load, so the flag turns False only after every caption and the input
        ' file have been handled.
        fg_load = False ' forzo abilitazione button calcolo dopo che form inizializzata
    End Sub
    ''' <summary>
    ''' Resets all 480 phase entries to an unset state: every physical input becomes NaN and every
    ''' duration becomes 0, except the first entry.
    ''' </summary>
    Private Sub init_phase_parameters()
        For i = 0 To phase_parameters.Length - 1
            With phase_parameters(i)
                .durata = 0
                ' Only entry 0 gets a nonzero durata, 480; every other entry starts with 0.
                If (i = 0) Then .durata = 480
                .temperatura_aria = Double.NaN
                .temperatura_radiante = Double.NaN
                .velocita_aria = Double.NaN
                .press_vap = Double.NaN
                .acclimatato = Double.NaN
                .bere = Double.NaN
                .altezza = Double.NaN
                .peso = Double.NaN
                .metabolismo = Double.NaN
                .isolamento_vestiario = Double.NaN
                .postura = Double.NaN
                .indice_permeabilita = Double.NaN
                .pelle_coperta = Double.NaN
                .riflettivita_vestiti = Double.NaN
                .angolo_theta = Double.NaN
                .velocita_cammino = Double.NaN
                .lavoro_meccanico = Double.NaN
                .umidita_relativa = Double.NaN
                .cammina = Double.NaN
                .direzione_cammino = Double.NaN
            End With
        Next
    End Sub
    ''' <summary>
    ''' Clears both result grids and sets every working field back to NaN, so a new run starts with
    ''' nothing left over from the previous one.
    ''' </summary>
    Private Sub var_reset()           'reset variabili
        DataGridView1.Rows.Clear() ' resetto tabella
        ' After Rows.Clear, Rows.Add(479) adds 479 new rows in a single call, and the same happens
        ' for DataGridView2.
        DataGridView1.Rows.Add(479)
        DataGridView2.Rows.Clear() ' resetto tabella
        DataGridView2.Rows.Add(479)

        'variabili utilizzate per esecuzione e salvate
        Drink = Double.NaN
        weight = Double.NaN
        _Height = Double.NaN
        _bodySurfaceArea = Double.NaN
        spHeat = Double.NaN
        _sweatPredicted = Double.NaN
        SWtot = Double.NaN
        _rectalTemperature = Double.NaN
        _coreTemperature = Double.NaN
        _skinTemperature = Double.NaN
        Tcreq = Double.NaN
        _weightedSkinCoreTemperature = Double.NaN
        Dlimtre = Double.NaN
        Dlimloss50 = Double.NaN
        Dlimloss95 = Double.NaN
        Dmax50 = Double.NaN
        Dmax95 = Double.NaN
        ConstTeq = Double.NaN
        ConstTsk = Double.NaN
        ConstSW = Double.NaN
        ' Duration is reset here along with the results; input_phs_value does not assign it.
        Duration = Double.NaN
        _initialSkinTemperature = Double.NaN
        _initialRectalTemperature = Double.NaN
        _initialCoreTemperature = Double.NaN
        Tcreq0 = Double.NaN
        _initialWeightedTemperature = Double.NaN
        _airTemperature = Double.NaN
        _radiantTemperature = Double.NaN
        _vapourPressure = Double.NaN
        _airVelocity = Double.NaN
        _metabolicRate = Double.NaN
        Work = Double.NaN
        posture = Double.NaN
        _clothingInsulation = Double.NaN
        imst = Double.NaN
        _clothingPermeability = Double.NaN
        _reflectivity = Double.NaN
        defspeed = Double.NaN
        Walksp = Double.NaN
        defdir = Double.NaN
        THETA = Double.NaN
        accl = Double.NaN
        Ardu = Double.NaN
        SWmax = Double.NaN
        Wmax = Double.NaN
        Tcreqm = Double.NaN
        dStoreq = Double.NaN
        Tskeqcl = Double.NaN
        _skinEquilibriumNude = Double.NaN
        Tskeq = Double.NaN
        _skinVapourPressure = Double.NaN
        Iclst = Double.NaN
        _clothingAreaFactor = Double.NaN
        Iast = Double.NaN
        Itotst = Double.NaN
        Var = Double.NaN
        Vaux = Double.NaN
        Waux = Double.NaN
        _clothingCorrection = Double.NaN
        _airLayerCorrection = Double.NaN
        CORtot = Double.NaN
        Itotdyn = Double.NaN
        IAdyn = Double.NaN
        Icldyn = Double.NaN
        _evaporationCorrection = Double.NaN
        _moistureInsulationDynamic = Double.NaN
        _dynamicResistance = Double.NaN
        Texp = Double.NaN
        Cres = Double.NaN
        Eres = Double.NaN
        _dynamicConvectiveHeat = Double.NaN
        _auxResistance = Double.NaN
        _clothingResistance = Double.NaN
        _clothingTemperature = Double.NaN
        _heatRadiation = Double.NaN
        _nextClothingTemperature = Double.NaN
        Conv = Double.NaN
        _radiantHeatFlux = Double.NaN
        Emax = Double.NaN
        Ereq = Double.NaN
        wreq = Double.NaN
        SWreq = Double.NaN
        Eveff = Double.NaN
        _evaporationPotential = Double.NaN
        dStorage = Double.NaN
        _nextCoreTemperature = Double.NaN
        ' PHASE, _relativeHumidity, fg_load and the label strings are the only fields this method
        ' leaves unchanged.
        _sweatTotalGrams = Double.NaN
    End Sub              'copio i valori input nella variabile per il calcolo
    ''' <summary>
    ''' Copies the current value of 18 input controls into the fields; Duration, defspeed, defdir
    ''' and every derived quantity are left as they are, so after var_reset they stay NaN until
    ''' assigned elsewhere.
    ''' </summary>
    Private Sub input_phs_value()
        accl = N_accl.Value
        Drink = N_Drink.Value
        _Height = N_height.Value
        weight = N_mass.Value
        posture = N_post.Value
        _airTemperature = N_Tair.Value
        ' Vapour pressure and relative humidity are both copied on every call, whichever of the
        ' two the calculation then uses.
        _vapourPressure = VapourPressureInput.Value
        _radiantTemperature = N_Trad.Value
        _airVelocity = AirVelocityInput.Value
        _metabolicRate = MetabolicRateInput.Value
        _clothingInsulation = ClothingInsulationInput.Value
        imst = MoistureInput.Value
        _clothingPermeability = ExposedSkinAreaInput.Value
        _reflectivity = ReflectivityInput.Value
        THETA = N_theta_ww.Value
        Walksp = N_v_walk.Value
        Work = N_body_work.Value
        _relativeHumidity = RelativeHumidityInput.Value

    End Sub
    ''' <summary>
    ''' Each result is converted with CDec and then rounded with Decimal.Round, whose default
    ''' midpoint rule rounds to even: a rectal temperature of 37.45 shows as 37.4 and a sweat total
    ''' of 2502.5 shows as 2502. CDec throws an OverflowException on NaN or infinity, so all five
    ''' fields must hold finite values before this is called.
    ''' </summary>
    Private Sub print_phs_result()        'stampo risultato
        ' ToString uses the current culture, so the shown decimal separator matches the one stored
        ' in SeparatoreDecimale.
        _labelRectalText = Decimal.Round(CDec(_rectalTemperature), 1).ToString
        _labelWaterLossText = Decimal.Round(CDec(_sweatTotalGrams), 0).ToString
        L_Dlimtre = Decimal.Round(CDec(Dlimtre), 0).ToString
        L_Dlimloss50 = Decimal.Round(CDec(Dlimloss50), 0).ToString
        L_Dlimloss95 = Decimal.Round(CDec(Dlimloss95), 0).ToString

        ' The labels are written only after all five conversions succeed, so a conversion that
        ' throws leaves every result label showing its previous text.
        Label_finaltre.Text = _labelRectalText
        Label_waterloss.Text = _labelWaterLossText
        Label_dlimtre.Text = L_Dlimtre
        Label_dlimloss50.Text = L_Dlimloss50
        Label_dlimloss95.Text = L_Dlimloss95

    End Sub

End Class
