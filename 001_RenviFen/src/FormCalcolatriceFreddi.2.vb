Partial Public Class FormCalcolatriceFreddi
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' This sets the defaults, bounds, translated texts and unit lists for the three calculators.
    ''' It then runs a first calculation and, if requested, opens the work file.
    ''' </summary>
    Private Sub FormCalcolatriceFreddi_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' The title is made of two translated strings joined by ": ".
        Me.Text = StringaTesto(329) & ": " & StringaTesto(108)

        ' The button caption and its tooltip use the same string.
        ToolStripButton2.Text = StringaTesto(2)  'salva file aperto
        ToolStripButton2.ToolTipText = StringaTesto(2)  'salva file aperto

        ToolStripButton3.Text = StringaTesto(30)  'salva con nome
        ToolStripButton3.ToolTipText = StringaTesto(30)  'salva con nome

        ToolStripButton5.Text = StringaTesto(6)  'carica da file
        ToolStripButton5.ToolTipText = StringaTesto(6)  'carica da file

        If SeparatoreDecimale = "," Then

            ' These defaults must be in the boxes before the measures below copy them from the
            ' Text properties. If SeparatoreDecimale is neither "," nor ".", neither branch runs,
            ' and the measures take whatever text the boxes already hold.
            Me.Tb_Ta_IREQ.Text = "-25,0"
            Me.Tb_Tmr_IREQ.Text = "-25,0"
            Me.Cb_Rh_IREQ.Text = "50,0"
            Me.Tb_Va_IREQ.Text = "2,0"
            Me.Tb_Clo_IREQ.Text = "1,0"
            Me.Tb_Met_IREQ.Text = "2,0"

        ElseIf SeparatoreDecimale = "." Then
            Me.Tb_Ta_IREQ.Text = "-25.0"
            Me.Tb_Tmr_IREQ.Text = "-25.0"
            Me.Cb_Rh_IREQ.Text = "50.0"
            Me.Tb_Va_IREQ.Text = "2.0"
            Me.Tb_Clo_IREQ.Text = "1.0"
            Me.Tb_Met_IREQ.Text = "2.0"
        End If
        '-------- IREQ, Dlim------------------------------------

        'inizializzo dati per calcolo IREQ,Ddlim
        ta_IREQ.ValMeas = Me.Tb_Ta_IREQ.Text
        ' The display value starts equal to the measured text. The same pattern is repeated for
        ' every measure on every tab.
        ta_IREQ.ValDisplay = ta_IREQ.ValMeas
        ' Unit 0 matches the first item of each unit list, which is selected further down. Measure
        ' and combo therefore start on the same unit (°C, clo, Met, m/s). Keep the two in step if
        ' either starting choice changes.
        ta_IREQ.Unit = 0 '°C

        'inserisco controllo sulla temperatura
        ta_IREQ.Min = -50.0
        ' The default of -25 lies inside this -50 to 30 range, as do the defaults of every other
        ' measure inside its own bounds.
        ta_IREQ.Max = 30.0

        'inizializzo dati per calcolo IREQ
        tr_IREQ.ValMeas = Me.Tb_Tmr_IREQ.Text
        tr_IREQ.ValDisplay = tr_IREQ.ValMeas
        tr_IREQ.Unit = 0 '°C

        'inserisco controllo sulla temperatura
        tr_IREQ.Min = -50.0
        tr_IREQ.Max = 30.0

        rh_IREQ.ValMeas = Me.Cb_Rh_IREQ.Text
        rh_IREQ.ValDisplay = rh_IREQ.ValMeas
        rh_IREQ.Unit = 0
        rh_IREQ.Min = 0.0

        rh_IREQ.Max = rhmax


        'inizializzo dati per calcolo IREQ
        va_IREQ.ValMeas = Me.Tb_Va_IREQ.Text
        va_IREQ.ValDisplay = va_IREQ.ValMeas
        va_IREQ.Unit = 0
        va_IREQ.Min = 0.0

        'inserisco controllo
        va_IREQ.Max = vamax

        'inizializzo dati per calcolo IREQ
        vest_IREQ.ValMeas = Me.Tb_Clo_IREQ.Text
        vest_IREQ.ValDisplay = vest_IREQ.ValMeas
        vest_IREQ.Unit = 0
        ' Clothing bounds are 0.5 to 9.0 and activity bounds are 1.0 to activmax. Both are in the
        ' first listed unit (clo, Met), which matches Unit 0.
        vest_IREQ.Min = 0.5

        vest_IREQ.Max = 9.0

        'inizializzo dati per calcolo IREQ
        activ_IREQ.ValMeas = Me.Tb_Met_IREQ.Text
        activ_IREQ.ValDisplay = activ_IREQ.ValMeas
        activ_IREQ.Unit = 0
        activ_IREQ.Min = 1.0

        activ_IREQ.Max = activmax

        ' The status bar starts empty.
        ToolStripStatusLabel1.Text = ""
        '------------------------------------

        '-------- twc------------------------------------
        Tb_Ta_twc.Text = "-25"

        ' The wind chill defaults have no decimal part, so they read the same whatever the
        ' separator is.
        Tb_Va_twc.Text = "2"


        ta_twc.ValMeas = Me.Tb_Ta_twc.Text
        ta_twc.ValDisplay = ta_twc.ValMeas
        ta_twc.Unit = 0 '°C

        'inserisco controllo sulla temperatura
        ta_twc.Min = -50.0
        ta_twc.Max = 30.0  'non devo superare i 30°C

        va_twc.ValMeas = Me.Tb_Va_twc.Text
        va_twc.ValDisplay = va_twc.ValMeas
        va_twc.Unit = 0
        va_twc.Min = 0.0

        'inserisco controllo
        va_twc.Max = vamax

        ' The RT defaults are built from SeparatoreDecimale itself, so they fit any separator. For
        ' example "," gives "20,0" and "." gives "20.0". At +20 they sit inside the -50 to 30
        ' bounds set below.
        Tb_Ta_RT.Text = String.Format("20{0}0", SeparatoreDecimale)
        Tb_Tmr_RT.Text = String.Format("20{0}0", SeparatoreDecimale)
        Tb_Rh_RT.Text = String.Format("50{0}0", SeparatoreDecimale)
        Tb_Va_RT.Text = String.Format("2{0}0", SeparatoreDecimale)
        Tb_Clo_RT.Text = String.Format("1{0}0", SeparatoreDecimale)
        Tb_Met_RT.Text = String.Format("2{0}0", SeparatoreDecimale)

        ta_RT.ValMeas = Me.Tb_Ta_RT.Text
        ta_RT.ValDisplay = ta_RT.ValMeas
        ta_RT.Unit = 0 '°C

        'inserisco controllo sulla temperatura
        ta_RT.Min = -50
        ta_RT.Max = 30.0

        tr_RT.ValMeas = Me.Tb_Tmr_RT.Text
        tr_RT.ValDisplay = tr_RT.ValMeas
        tr_RT.Unit = 0 '°C

        'inserisco controllo sulla temperatura
        tr_RT.Min = -50
        tr_RT.Max = 30.0

        rh_RT.ValMeas = Me.Tb_Rh_RT.Text
        rh_RT.ValDisplay = rh_RT.ValMeas
        rh_RT.Unit = 0
        rh_RT.Min = 0.0

        rh_RT.Max = rhmax


        va_RT.ValMeas = Me.Tb_Va_RT.Text
        va_RT.ValDisplay = va_RT.ValMeas
        va_RT.Unit = 0
        va_RT.Min = 0.0

        'inserisco controllo
        va_RT.Max = vamax

        vest_RT.ValMeas = Me.Tb_Clo_RT.Text
        vest_RT.ValDisplay = vest_RT.ValMeas
        vest_RT.Unit = 0
        vest_RT.Min = 0.5

        vest_RT.Max = 9.0

        activ_RT.ValMeas = Me.Tb_Met_RT.Text
        activ_RT.ValDisplay = activ_RT.ValMeas
        activ_RT.Unit = 0
        activ_RT.Min = 1.0

        activ_RT.Max = activmax
        '------------------------------------

        LbTitle_IREQ.Text = StringaTesto1(4091) 'Required clothing insulation
        LbTitle_RT.Text = StringaTesto1(4092) 'Heat tolerance
        LbTitle_twc.Text = StringaTesto1(4093) 'Wind chill

        ' The tab captions stay fixed symbols in every language. The translated title is carried
        ' by the tooltip set just below.
        Tp_IREQ.Text = "IREQ, Dlim"
        Tp_RT.Text = "RT"
        Tp_twc.Text = "twc"

        ' The tooltips copy the title labels, so the titles must be assigned first.
        Tp_IREQ.ToolTipText = LbTitle_IREQ.Text
        Tp_RT.ToolTipText = LbTitle_RT.Text
        Tp_twc.ToolTipText = LbTitle_twc.Text

        Lb_Ta_IREQ.Text = StringaTesto(493) ' " Air temperature "
        Lb_Tmr_IREQ.Text = StringaTesto(352) '"Mean radiant temperature" 
        Lb_Rh_IREQ.Text = StringaTesto(513) '" Relative humidity (%) "
        Lb_Va_IREQ.Text = StringaTesto(442) ' Air velocity 
        Lb_Clo_IREQ.Text = StringaTesto(444) ' Clothing 
        Lb_Met_IREQ.Text = StringaTesto(445) 'Metabolic rate


        Lb_Ta_twc.Text = StringaTesto(493) ' " Air temperature "
        Lb_Va_twc.Text = StringaTesto(442) ' Air velocity 

        Lb_Ta_RT.Text = StringaTesto(493) ' " Air temperature "
        Lb_Tmr_RT.Text = StringaTesto(352) '"Mean radiant temperature" 
        Lb_Rh_RT.Text = StringaTesto(513) '" Relative humidity (%) "
        Lb_Va_RT.Text = StringaTesto(442) ' Air velocity 
        Lb_Clo_RT.Text = StringaTesto(444) ' Clothing 
        Lb_Met_RT.Text = StringaTesto(445) 'Metabolic rate

        'compilo le tendine---------------------------------------------------------------

        CbUm_Clo_IREQ.Items.Clear()
        CbUm_Clo_IREQ.Items.Add(StringaTesto(361)) 'clo (from ASHRAE standard unit)
        CbUm_Clo_IREQ.Items.Add(StringaTesto(437)) 'm²K/W (SI unit)

        CbUm_Clo_IREQ.Text = CbUm_Clo_IREQ.Items.Item(0)

        '-------
        CbUm_Clo_RT.Items.Clear()
        CbUm_Clo_RT.Items.Add(StringaTesto(361)) 'clo (from ASHRAE standard unit)
        CbUm_Clo_RT.Items.Add(StringaTesto(437)) 'm²K/W (SI unit)

        ' This takes the first item of the IREQ list, not the RT list. It gives the same text only
        ' because both lists are filled with StringaTesto(361) first. The same holds for the Met
        ' and mean radiant temperature lists below.
        CbUm_Clo_RT.Text = CbUm_Clo_IREQ.Items.Item(0)

        '------------------------------------------------------
        'compilo le tendine
        CbUm_Met_IREQ.Items.Clear()
        CbUm_Met_IREQ.Items.Add(StringaTesto(438)) 'Met (ASHRAE standard unit)
        CbUm_Met_IREQ.Items.Add(StringaTesto(439)) 'W/m² (SI unit)

        CbUm_Met_IREQ.Text = CbUm_Met_IREQ.Items.Item(0)

        CbUm_Met_RT.Items.Clear()
        CbUm_Met_RT.Items.Add(StringaTesto(438)) 'Met (ASHRAE standard unit)
        CbUm_Met_RT.Items.Add(StringaTesto(439)) 'W/m² (SI unit)

        CbUm_Met_RT.Text = CbUm_Met_IREQ.Items.Item(0)

        '-----------------------------------------------

        CbUm_Ta_IREQ.Items.Clear()
        CbUm_Ta_IREQ.Items.Add(StringaTesto(340)) '°C  
        CbUm_Ta_IREQ.Items.Add(StringaTesto(370)) '°F    

        CbUm_Ta_IREQ.Text = CbUm_Ta_IREQ.Items.Item(0)

        'compilo le tendine
        CbUm_Ta_RT.Items.Clear()
        CbUm_Ta_RT.Items.Add(StringaTesto(340)) '°C  
        CbUm_Ta_RT.Items.Add(StringaTesto(370)) '°F    

        CbUm_Ta_RT.Text = CbUm_Ta_RT.Items.Item(0)

        CbUm_Ta_twc.Items.Clear()
        CbUm_Ta_twc.Items.Add(StringaTesto(340)) '°C  
        CbUm_Ta_twc.Items.Add(StringaTesto(370)) '°F    

        CbUm_Ta_twc.Text = CbUm_Ta_twc.Items.Item(0)

        '------------------------------------------------------------------------

        CbUm_Tmr_IREQ.Items.Clear()
        CbUm_Tmr_IREQ.Items.Add(StringaTesto(340)) '°C  
        CbUm_Tmr_IREQ.Items.Add(StringaTesto(370)) '°F    

        CbUm_Tmr_IREQ.Text = CbUm_Tmr_IREQ.Items.Item(0)

        CbUm_Tmr_RT.Items.Clear()
        CbUm_Tmr_RT.Items.Add(StringaTesto(340)) '°C  
        CbUm_Tmr_RT.Items.Add(StringaTesto(370)) '°F    

        CbUm_Tmr_RT.Text = CbUm_Tmr_IREQ.Items.Item(0)

        LbUm_Rh_IREQ.Text = "%"
        LbUm_Rh_RT.Text = "%"
        '-------------------------------------------


        CbUm_Va_IREQ.Items.Clear()
        ' The three velocity lists are filled in the same order, so a given index names the same
        ' unit on every tab. Changing the order in one list means changing it in all three.
        CbUm_Va_IREQ.Items.Add(StringaTesto(342)) '"m/s" 
        CbUm_Va_IREQ.Items.Add(StringaTesto(371)) '"km/h" 
        CbUm_Va_IREQ.Items.Add(StringaTesto(372)) '"fpm" 
        CbUm_Va_IREQ.Items.Add(StringaTesto(373)) '"mi/s" 
        CbUm_Va_IREQ.Items.Add(StringaTesto(374)) '"mi/h" 
        CbUm_Va_IREQ.Items.Add(StringaTesto(375)) '"kt" 
        CbUm_Va_IREQ.Items.Add(StringaTesto(376)) '" km * mi * fps " 
        CbUm_Va_IREQ.Items.Add(StringaTesto(377)) '" ft/s "
        CbUm_Va_IREQ.Items.Add(StringaTesto(378)) '" in/s "
        CbUm_Va_IREQ.Items.Add(StringaTesto(379)) '" cm/s "
        CbUm_Va_IREQ.Items.Add(StringaTesto(380)) '" mm/s "
        CbUm_Va_IREQ.Items.Add(StringaTesto(381)) '" mi/min "

        CbUm_Va_IREQ.Text = CbUm_Va_IREQ.Items.Item(0)

        'compilo le tendine
        CbUm_Va_RT.Items.Clear()
        CbUm_Va_RT.Items.Add(StringaTesto(342)) '"m/s" 
        CbUm_Va_RT.Items.Add(StringaTesto(371)) '"km/h" 
        CbUm_Va_RT.Items.Add(StringaTesto(372)) '"fpm" 
        CbUm_Va_RT.Items.Add(StringaTesto(373)) '"mi/s" 
        CbUm_Va_RT.Items.Add(StringaTesto(374)) '"mi/h" 
        CbUm_Va_RT.Items.Add(StringaTesto(375)) '"kt" 
        CbUm_Va_RT.Items.Add(StringaTesto(376)) '" km * mi * fps " 
        CbUm_Va_RT.Items.Add(StringaTesto(377)) '" ft/s "
        CbUm_Va_RT.Items.Add(StringaTesto(378)) '" in/s "
        CbUm_Va_RT.Items.Add(StringaTesto(379)) '" cm/s "
        CbUm_Va_RT.Items.Add(StringaTesto(380)) '" mm/s "
        CbUm_Va_RT.Items.Add(StringaTesto(381)) '" mi/min "

        CbUm_Va_RT.Text = CbUm_Va_RT.Items.Item(0)

        '---------------------------------------------------

        CbUm_Va_twc.Items.Clear()
        CbUm_Va_twc.Items.Add(StringaTesto(342)) '"m/s" 
        CbUm_Va_twc.Items.Add(StringaTesto(371)) '"km/h" 
        CbUm_Va_twc.Items.Add(StringaTesto(372)) '"fpm" 
        CbUm_Va_twc.Items.Add(StringaTesto(373)) '"mi/s" 
        CbUm_Va_twc.Items.Add(StringaTesto(374)) '"mi/h" 
        CbUm_Va_twc.Items.Add(StringaTesto(375)) '"kt" 
        CbUm_Va_twc.Items.Add(StringaTesto(376)) '" km * mi * fps " 
        CbUm_Va_twc.Items.Add(StringaTesto(377)) '" ft/s "
        CbUm_Va_twc.Items.Add(StringaTesto(378)) '" in/s "
        CbUm_Va_twc.Items.Add(StringaTesto(379)) '" cm/s "
        CbUm_Va_twc.Items.Add(StringaTesto(380)) '" mm/s "
        CbUm_Va_twc.Items.Add(StringaTesto(381)) '" mi/min "

        CbUm_Va_twc.Text = CbUm_Va_twc.Items.Item(0)


        ' All three print buttons share the same text.
        Button3.Text = StringaTesto(894) 'Stampa valori
        Button1.Text = StringaTesto(894) 'Stampa valori
        Button2.Text = StringaTesto(894) 'Stampa valori

        LbText_twc.Text = StringaTesto(890) 'Wind chill temperature
        LbName_twc.Text = StringaTesto1(4094) 'twc
        ' The dash is shown until a wind chill result is written into this label.
        LbVal_twc.Text = "-"
        LbUm_twc.Text = StringaTesto(340) 'celsius (°C)

        Label32.Text = TXT_LABEL(235)
        Label31.Text = TXT_LABEL(236)
        Label30.Text = TXT_LABEL(237)
        Label29.Text = TXT_LABEL(238)
        Label28.Text = TXT_LABEL(239)
        Label26.Text = TXT_LABEL(240)
        Label25.Text = TXT_LABEL(241)
        Label23.Text = TXT_LABEL(242)
        Label22.Text = TXT_LABEL(243)
        Label16.Text = TXT_LABEL(244)
        Label20.Text = TXT_LABEL(245)
        Label21.Text = TXT_LABEL(246)

        LbText_IREQ.Text = TXT_LABEL(248) ':"Required clothing insulation for the neutral situation (for NB)"
        LbText_Iclr.Text = TXT_LABEL(250) ':"Actual thermal resistance of clothing"
        LbText_Dlim.Text = StringaTesto(169) '"Limiting exposure times"
        LbText_RT.Text = StringaTesto(170) ' "Heat tolerance"

        Label50.Text = StringaTesto(171) '"Air temperature"
        Label52.Text = StringaTesto(172) '"Mean radiant temperature"
        Label54.Text = StringaTesto(173) '"Air velocity"
        Label56.Text = StringaTesto(174) '"Relative humidity"
        Label58.Text = StringaTesto(175) '"Metabolic heat production"
        Label60.Text = StringaTesto(176) '"Actual heat loss from the human body"
        Label62.Text = StringaTesto(177) '"Actual heat loss by convection"
        Label64.Text = StringaTesto(178) '"Actual heat loss by radiation"
        Label66.Text = StringaTesto(179) '"Actual evaporative heat loss"
        Label68.Text = StringaTesto(180) '"Transpirated sweat content"
        Label70.Text = StringaTesto(181) '"Cumulative sweat content"
        Label72.Text = StringaTesto(182) '"Body heat storage"

        LbName_IREQ.Text = StringaTesto(184) '"Cl_i" 
        LbName_Iclr.Text = StringaTesto(893) '"Cl_a"
        LbName_Dlim.Text = StringaTesto(215) '" Dlim " 
        LbName_RT.Text = StringaTesto(247) '"RT"

        Label100.Text = StringaTesto(187) '"Cp"
        Label99.Text = StringaTesto(188) '"Rh" 
        Label98.Text = StringaTesto(189) '"Ereq" 
        Label97.Text = StringaTesto(190) '"Emax" 
        Label96.Text = StringaTesto(191) '"Dermal wetness" 
        Label95.Text = StringaTesto(192) '"Eres" 
        Label94.Text = StringaTesto(193) '"Q"  
        Label93.Text = StringaTesto(194) '"Arel" 
        Label92.Text = StringaTesto(195) '"Ir"
        Label91.Text = StringaTesto(196) '"Rt" 
        Label90.Text = StringaTesto(197) '"Tc" 
        Label89.Text = StringaTesto(198) '"Dlim" 

        LbUm_IREQ.Text = StringaTesto(200) '"clo" 
        LbUm_Iclr.Text = StringaTesto(202) '"clo" 
        LbUm_Dlim.Text = StringaTesto(231) ' "min" 
        LbUm_RT.Text = StringaTesto(231) ' "min" 
        ' The dash is shown until a heat tolerance result is written into this label.
        LbVal_RT.Text = "-"
        Label84.Text = StringaTesto(269) ' " Non critical stress for a strictly at-risk individual " 
        Label85.Text = StringaTesto(270) ' " Severe heat storage for the average subject " 

        ' These labels reuse the texts given to Label84 and Label85 just above.
        LbNeutral_IREQ_Dlim.Text = StringaTesto(269) 'Non critical stress for a strictly at-risk individual
        LbNeutral_RT.Text = StringaTesto(269) 'Non critical stress for a strictly at-risk individual
        LbMin_IREQ_Dlim.Text = StringaTesto(270) 'Severe heat storage for the average subject

        ' This is a Windows Forms timer, so its first tick can only run after Load returns, which
        ' is after the first Ricalcola and AggiornaValori below. The interval is 1000 ms, one tick
        ' per second.
        Timer1.Interval = 1000
        Timer1.Enabled = True
        ' The flag is set before the first Ricalcola and AggiornaValori calls, so both see it
        ' already True.
        fg_AggiornaValori = True
        Ricalcola()
        AggiornaValori()

        ' The flag is cleared before the file is opened, so the automatic open happens once per
        ' request, and it stays cleared even if ApriFileAuto fails.
        If AperturaAutomaticaFile = True Then
            AperturaAutomaticaFile = False


            'sto caricando un file----------------------------------------------------------------            
            ApriFileAuto(FileDiLavoro)
            '--------------------------------------------------------------------------

        End If

    End Sub


End Class
