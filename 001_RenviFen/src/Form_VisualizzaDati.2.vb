' Sets up a form that shows recorded measurement data as charts, with per-measure chart settings
' and a database connection. On load it reads the text-export separators from a setup file, builds
' the measure check list box, puts StringaTesto text on every control, and opens the MySQL
' connection. CreaGrafici sizes the per-measure arrays and creates one ZedGraph control per
' measure plus a single shared one. Initialize_Graphs then styles their panes, and
' ReLocationGraphs stacks the visible multi-chart controls. Both index zed, myPane and zedSingle,
' so CreaGrafici must run before them with NumeroMisure already set.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Math


Partial Public Class Form_VisualizzaDati
    Inherits System.Windows.Forms.Form

#Region "Form_VisualizzaDati_Events"

    ''' <summary>
    ''' Runs once when the form is shown. It fills the form-level separator fields and file name,
    ''' configures the controls, and ends by connecting to the database. Data and charts are not
    ''' loaded here.
    ''' </summary>
    Private Sub Form_VisualizzaDati_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The flag is cleared before any control is touched, so code that checks it sees the form
        ' as not yet loaded.
        fg_load = False

        ' The second panel of SplitContainer3 starts collapsed, so the first panel takes the whole
        ' container.
        SplitContainer3.Panel2Collapsed = True


        ' The wait cursor covers the file read and the database connection below and is restored
        ' at the end of this handler.
        Me.Cursor = Cursors.WaitCursor


        ' nome file aperto
        NomeFileMySQL = Me.Tag.ToString()


        ' lettura setup separatori file esportato testo
        Try
            ' The setup file sits in DirectFiles and is read as a whole. Trim removes leading and
            ' trailing blank space before the text is split into lines.
            Dim allText As String = File.ReadAllText(String.Format("{0}{1}SetupText.txt", DirectFiles, Path.DirectorySeparatorChar)).Trim()
            ' Each line holds one separator, in this order: date, time, decimal, field.
            Dim read_st() = allText.Split(CR)

            ' Each entry is trimmed again, because splitting on CR alone can leave a line feed at
            ' the start of every line after the first.
            Separatore_Data_file_text = read_st(0).Trim()
            Separatore_Ora_file_text = read_st(1).Trim()
            Separatore_Decimale_file_text = read_st(2).Trim()
            ' The literal marker ^t in the file stands for a tab field separator, which a trimmed
            ' text line could not otherwise hold.
            If read_st(3).Trim = "^t" Then
                ' Character code 9 is the tab character.
                Separatore_Campo_file_text = Convert.ToChar(9)
            Else
                Separatore_Campo_file_text = read_st(3).Trim()
            End If

        Catch ex As Exception
            ' Any failure lands here and resets all four separators, including ones already read:
            ' a missing file, or a file with fewer than four lines that makes read_st(3) go out of
            ' range. For example, a file with only three lines first assigns the date, time and
            ' decimal values, then loses them to these defaults.
            Separatore_Data_file_text = "/"
            Separatore_Ora_file_text = "."
            Separatore_Decimale_file_text = ","
            Separatore_Campo_file_text = ";"
        End Try


        ' --------------------------------------------------
        ' crea la check list box per la selezione delle misure
        ' --------------------------------------------------
        Checklistbox = New ChkLstBx()
        ' The anchor on all four sides makes the list grow and shrink with Panel1.
        Checklistbox.Anchor = CType(((AnchorStyles.Top Or AnchorStyles.Bottom) _
                                            Or AnchorStyles.Left) _
                                            Or AnchorStyles.Right, AnchorStyles)
        Checklistbox.BorderStyle = BorderStyle.None
        ' With CheckOnClick a single click toggles an item's check mark, with no separate select
        ' step.
        Checklistbox.CheckOnClick = True
        Checklistbox.Font = New Font("Microsoft Sans Serif", 10.0!)
        Checklistbox.FormattingEnabled = True
        ' Twelve fixed entries are added here. The list is filled again with the real measures
        ' elsewhere.
        Checklistbox.Items.AddRange(New Object() {"primo",
                                                  "secondo",
                                                  "terzo",
                                                  "primo",
                                                  "secondo",
                                                  "terzo",
                                                  "primo",
                                                  "secondo",
                                                  "terzo",
                                                  "primo",
                                                  "secondo",
                                                  "terzo"})
        ' The position and size are relative to Panel1, which hosts the control.
        Checklistbox.Location = New Point(11, 3)
        Checklistbox.Name = "Checklistbox"
        Checklistbox.ScrollAlwaysVisible = True
        Checklistbox.Size = New Size(246, 126)
        Checklistbox.TabIndex = 0

        Panel1.Controls.Add(Checklistbox)

        ' --------------------------------------------------
        ' grafici:
        ' -       multi
        ' -       singolo
        ' --------------------------------------------------
        Panel_MultiGraphs.Dock = DockStyle.Fill
        ' Both chart panels fill the same area, so only one of them may be visible at a time.
        Panel_SingleGraph.Dock = DockStyle.Fill

        ' The two visibility values are always opposite, so the multi-chart panel or the
        ' single-chart panel shows, depending on the check box.
        Panel_MultiGraphs.Visible = CB_MultiGraphs.Checked
        Panel_SingleGraph.Visible = Not CB_MultiGraphs.Checked

        ' --------------------------------------------------
        ' setup della lington
        ' --------------------------------------------------
        TSB_environments.Text = StringaTesto(3365)

        ' The form caption and every label below come from StringaTesto by numeric key, so the UI
        ' follows whatever language table that function reads.
        Me.Text = StringaTesto(5)

        Lb_measList.Text = StringaTesto(3326)


        ' --------------------------------------------------
        ' check box:
        ' -       divisione file
        ' -       grafico multi pane
        ' --------------------------------------------------
        TSB_filesplit.Text = StringaTesto(896)

        ' The two check boxes, for the multi-pane layout and for checking all measures, get only
        ' their captions here. Their state is handled in their own event handlers.
        CB_MultiGraphs.Text = StringaTesto(3307)
        CB_CheckAll.Text = StringaTesto(1111)

        ' --------------------------------------------------
        ' Asse Y centrale senza labels
        ' --------------------------------------------------
        CB_Yaxis.Text = StringaTesto(3424)
        ' The Y axis option starts checked on every load.
        CB_Yaxis.Checked = True

        ' --------------------------------------------------
        ' button:
        ' --------------------------------------------------
        Bt_Apply.Text = StringaTesto(3308)
        ' Apply and Reload get captions only. What they do is defined in their click handlers.
        Bt_Reload.Text = StringaTesto(3309)

        ' --------------------------------------------------
        ' data e ora
        ' --------------------------------------------------
        Lb_DateFrom.Text = StringaTesto(3273)
        ' The start and end date labels name the range pickers used to limit the shown period.
        Lb_DateTo.Text = StringaTesto(3274)

        Bt_all.Text = StringaTesto(3303)

        ' The scroll and range buttons get no caption text, and their meaning is given by the
        ' tooltips set below.
        Bt_Scroll.Text = ""
        Bt_FromTo.Text = ""

        ' --------------------------------------------------
        ' bottoni di scelta setup
        ' --------------------------------------------------
        TSB_report.Text = StringaTesto(3278)
        ' Tooltip and caption use the same string, so a toolbar shown as icons only still shows
        ' the label on hover.
        TSB_report.ToolTipText = StringaTesto(3278)

        Lb_Scale.Text = String.Format("{0}:", StringaTesto(3267))
        ' A colon is appended to the looked-up text, for example "Scale:".
        Lb_Scroll.Text = String.Format("{0}:", StringaTesto(3268))


        ' The scroll left and right, scroll and range buttons explain themselves only through
        ' these tooltips.
        ToolTip1.SetToolTip(Bt_Scroll_Left, StringaTesto(3269))
        ToolTip1.SetToolTip(Bt_Scroll_Right, StringaTesto(3270))
        ToolTip1.SetToolTip(Bt_Scroll, StringaTesto(3271))
        ToolTip1.SetToolTip(Bt_FromTo, StringaTesto(3272))

        ' This is the heading over the date and time range controls.
        Lb_DateTimeSetup.Text = StringaTesto(3279)


        ' --------------------------------------------------
        ' setup della statistica
        ' --------------------------------------------------
        TSB_stat.Text = StringaTesto(111)
        ' The statistics button uses the same text as its caption and tooltip.
        TSB_stat.ToolTipText = StringaTesto(111)


        ' --------------------------------------------------
        ' setup grafica
        ' --------------------------------------------------
        TSB_graph_setup.Text = StringaTesto(3280)
        ' The graph setup button uses the same text as its caption and tooltip.
        TSB_graph_setup.ToolTipText = StringaTesto(3280)


        ' --------------------------------------------------
        ' grafica
        ' --------------------------------------------------
        TSB_graph.Text = StringaTesto(113)
        ' The graph button uses the same text as its caption and tooltip.
        TSB_graph.ToolTipText = StringaTesto(113)

        ' --------------------------------------------------
        ' indici di qualita' ambientale
        ' --------------------------------------------------
        TSB_dr_index.Text = "ISO7730 - " + StringaTesto(3337)
        ' Each comfort-index button joins a fixed standard prefix with the looked-up name. The
        ' tooltip keeps only the name.
        TSB_dr_index.ToolTipText = StringaTesto(3337)

        ' The prefix and name are joined with a hyphen, while the tooltip holds only the looked-up
        ' name.
        TSB_pmv_index.Text = "ISO7730 - " + StringaTesto(107)
        TSB_pmv_index.ToolTipText = StringaTesto(107)

        ' The same prefix pattern applies, with its own standard code.
        TSB_cold_index.Text = "ISO11079 - " + StringaTesto(108)
        TSB_cold_index.ToolTipText = StringaTesto(108)

        ' The same prefix pattern applies, with its own standard code.
        TSB_wbgt_index.Text = "ISO7243 - " + StringaTesto(109)
        TSB_wbgt_index.ToolTipText = StringaTesto(109)

        ' The same prefix pattern applies, with its own standard code.
        TSB_hot_index.Text = "ISO7933 - " + StringaTesto(110)
        TSB_hot_index.ToolTipText = StringaTesto(110)

        ' --------------------------------------------------
        ' excel
        ' --------------------------------------------------
        TSB_excel.Text = StringaTesto(2601)
        ' The spreadsheet export button uses the same text as its caption and tooltip.
        TSB_excel.ToolTipText = StringaTesto(2601)

        ' The spreadsheet setup button uses the same text as its caption and tooltip.
        TSB_excel_setup.Text = StringaTesto(2603)
        TSB_excel_setup.ToolTipText = StringaTesto(2603)

        ' --------------------------------------------------
        ' esce dal programma
        ' --------------------------------------------------
        TSB_exit.Text = StringaTesto(6)
        ' The exit button uses the same text as its caption and tooltip.
        TSB_exit.ToolTipText = StringaTesto(6)

        ' --------------------------------------------------
        ' nasconde la data grid view dei dati e delle statistiche
        ' per mostrare prima lo zoom
        ' --------------------------------------------------
        DataGridViewDati.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        ' Column auto-size is turned off on both grids, so filling them later does not recompute
        ' column widths for every row.
        DataGridViewStatistica.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

        ' Both grids and the main split container stay hidden while the connection is opened, then
        ' become visible again at the end.
        DataGridViewDati.Visible = False
        DataGridViewStatistica.Visible = False


        ' Hiding the container stops it from repainting while the connection is being opened.
        SplitContainer1.Visible = False


        ' The four index buttons and the graph button are enabled on every load, whatever state
        ' they had before.
        TSB_hot_index.Enabled = True
        TSB_wbgt_index.Enabled = True
        TSB_pmv_index.Enabled = True
        TSB_cold_index.Enabled = True

        ' The graph button is enabled together with the index buttons above.
        TSB_graph.Enabled = True


        ' --------------------------------------------------
        ' connessione al database
        ' --------------------------------------------------
        ConnessioneMySQL()

        ' Each load starts with an empty list of measures chosen for statistics.
        listStatistics_Measure = New List(Of String)


        ' --------------------------------------------------
        ' riapre griglia e zoom del grafico
        ' --------------------------------------------------
        DataGridViewDati.Visible = True
        ' The grids are shown again once the connection step has finished, whether or not it
        ' succeeded.
        DataGridViewStatistica.Visible = True

        ' The split container comes back into view together with the grids.
        SplitContainer1.Visible = True

        ' The form is maximised before the cursor goes back to the default.
        Me.WindowState = FormWindowState.Maximized
        ' The default cursor is restored once setup has finished.
        Me.Cursor = Cursors.Default


    End Sub


#End Region

#Region "Graph_Routine"

    ' ****************************************************************************************
    ' inizializza i grafici
    ' ****************************************************************************************
    Sub Initialize_Graphs()


        ' Requires zed to be filled by CreaGrafici. Each control's own GraphPane replaces the
        ' placeholder pane that CreaGrafici stored in myPane, so later code that uses myPane draws
        ' on the visible control.
        For itr As Integer = 0 To zed.Length - 1

            ' From here on, myPane(itr) and zed(itr).GraphPane are the same object, so changes
            ' through either one show on screen.
            myPane(itr) = zed(itr).GraphPane
            ' Clearing the curves makes a repeat call start from an empty chart.
            myPane(itr).CurveList.Clear()

            ' The legend is shown at the shared legend font size, while the pane title stays
            ' hidden.
            myPane(itr).Legend.FontSpec.Size = legendFontSize
            myPane(itr).Legend.IsVisible = True

            ' Title font settings are applied even though the title is hidden, so showing it later
            ' needs only IsVisible.
            myPane(itr).Title.FontSpec.Size = mainTitleFontSize
            myPane(itr).Title.FontSpec.IsUnderline = False
            myPane(itr).Title.IsVisible = False

            ' With font scaling off, text keeps its set point size however the control is resized.
            myPane(itr).IsFontsScaled = False

            ' Hovering shows point values, and selection lets the user pick curves in the chart.
            zed(itr).IsShowPointValues = True

            ' Selection lets the user pick curves directly on the chart.
            zed(itr).IsEnableSelection = True


            ' asse x in alto
            ' -----------------------------------------------------

            myPane(itr).X2Axis.IsVisible = False
            ' The top X axis and its grids are turned off, so only the bottom axis carries the
            ' time labels.
            myPane(itr).X2Axis.MajorGrid.IsVisible = False
            ' The minor grid of the top axis is also off.
            myPane(itr).X2Axis.MinorGrid.IsVisible = False

            ' asse x in basso nel formato personalizzato
            ' -----------------------------------------------------

            myPane(itr).XAxis.IsVisible = True
            ' The bottom X axis title is empty but kept visible, which reserves its space below
            ' the labels.
            myPane(itr).XAxis.Title.FontSpec.Size = titleXFontSize
            myPane(itr).XAxis.Title.Text = ""
            myPane(itr).XAxis.Scale.FontSpec.Angle = 0
            ' FormatAuto is switched off so the custom date format below is used instead of one
            ' the control would pick.
            myPane(itr).XAxis.Scale.FormatAuto = False

            myPane(itr).XAxis.MajorGrid.IsVisible = True
            ' A dash of 10 with a gap of 0 draws the grid lines solid.
            myPane(itr).XAxis.MajorGrid.DashOn = 10
            myPane(itr).XAxis.MajorGrid.DashOff = 0

            ' The minor grid gets the same solid style, although it is hidden further down.
            myPane(itr).XAxis.MinorGrid.DashOn = 10
            myPane(itr).XAxis.MinorGrid.DashOff = 0

            ' Major and minor X grid lines are drawn in light gray.
            myPane(itr).XAxis.MajorGrid.Color = Color.LightGray
            myPane(itr).XAxis.MinorGrid.Color = Color.LightGray


            ' labels asse x'ss
            ' --------------------------------------------------
            myPane(itr).XAxis.Scale.FontSpec.Size = labelsXfontSize

            myPane(itr).XAxis.Title.Text = ""
            myPane(itr).XAxis.Title.IsVisible = True

            ' With a Date axis type, X values are read as date-time values.
            myPane(itr).XAxis.Type = ZedGraph.AxisType.Date
            ' The date and time go on two lines. With "/" as SeparatoreData and ":" as
            ' SeparatoreOre, the pattern becomes yyyy/MM/dd, a newline, then HH:mm:ss. These are
            ' SeparatoreData and SeparatoreOre, not the text-export separators read on load.
            myPane(itr).XAxis.Scale.Format = String.Format("yyyy{0}MM{1}dd{2}HH{3}mm{4}ss", _
                                                       SeparatoreData, _
                                                       SeparatoreData, _
                                                       ControlChars.NewLine, _
                                                       SeparatoreOre, _
                                                       SeparatoreOre)

            ' Major and minor step sizes are left to the control, which picks them from the
            ' visible time range.
            myPane(itr).XAxis.Scale.MajorStepAuto = True

            ' The minor step is also chosen automatically.
            myPane(itr).XAxis.Scale.MinorStepAuto = True

            ' Minor ticks are kept short at size 1, because the minor grid is off.
            myPane(itr).XAxis.MinorTic.Size = 1

            ' Only the major X grid is drawn.
            myPane(itr).XAxis.MajorGrid.IsVisible = True
            myPane(itr).XAxis.MinorGrid.IsVisible = False

            ' Labels that would overlap are skipped, which matters with the two-line date labels.
            myPane(itr).XAxis.Scale.IsPreventLabelOverlap = True

            ' parametri asse y
            ' --------------------------------------------------

            myPane(itr).YAxis.IsVisible = True
            ' The Y axis is shown with its own label font size, while its title is hidden.
            myPane(itr).YAxis.Scale.FontSpec.Size = labelsYfontSize

            ' The Y title is hidden here, but its font size is still set.
            myPane(itr).YAxis.Title.IsVisible = False
            myPane(itr).YAxis.Title.FontSpec.Size = titleYFontSize

            ' defini la maschera di editing delle ordinate
            myPane(itr).YAxis.Scale.Format = "F2"

            ' major grid
            ' --------------------------------------------------
            myPane(itr).YAxis.MajorGrid.IsVisible = True
            ' IsZeroLine is off, so y = 0 gets no special line.
            myPane(itr).YAxis.MajorGrid.IsZeroLine = False
            ' A dash of 10 with a gap of 0 again gives solid major grid lines.
            myPane(itr).YAxis.MajorGrid.DashOn = 10
            myPane(itr).YAxis.MajorGrid.DashOff = 0

            ' minor grid
            ' --------------------------------------------------
            myPane(itr).YAxis.MinorGrid.IsVisible = False
            ' The minor Y grid gets the same solid style, although it is not drawn.
            myPane(itr).YAxis.MinorGrid.DashOn = 10
            myPane(itr).YAxis.MinorGrid.DashOff = 0

            ' colori
            ' --------------------------------------------------
            myPane(itr).YAxis.MajorGrid.Color = Color.LightGray
            ' The minor Y grid colour matches the major one.
            myPane(itr).YAxis.MinorGrid.Color = Color.LightGray


            ' With MinAuto and MaxAuto on, the Y range fits the plotted data each time the axes
            ' are recalculated.
            myPane(itr).YAxis.Scale.MaxAuto = True
            ' The minimum is also computed from the data.
            myPane(itr).YAxis.Scale.MinAuto = True


        Next


        ' parametri piano grafico
        ' --------------------------------------------------
        mySinglePane = zedSingle.GraphPane
        ' As with the multi charts, mySinglePane now refers to the pane actually shown by
        ' zedSingle.
        mySinglePane.CurveList.Clear()

        ' The legend and hidden title are set up as on the multi charts.
        mySinglePane.Legend.FontSpec.Size = legendFontSize
        mySinglePane.Legend.IsVisible = True

        ' The title font is set even though the title stays hidden.
        mySinglePane.Title.FontSpec.Size = mainTitleFontSize
        mySinglePane.Title.FontSpec.IsUnderline = False
        mySinglePane.Title.IsVisible = False

        ' Fonts keep their fixed size when the single chart is resized.
        mySinglePane.IsFontsScaled = False

        ' Point values appear on hover, as on the multi charts.
        zedSingle.IsShowPointValues = True

        ' Curves can be selected on the single chart as well.
        zedSingle.IsEnableSelection = True


        ' asse x in alto
        ' -----------------------------------------------------

        mySinglePane.X2Axis.IsVisible = False
        ' Only the bottom X axis is shown, matching the multi charts.
        mySinglePane.X2Axis.MajorGrid.IsVisible = False
        ' The minor grid of the top axis is also off.
        mySinglePane.X2Axis.MinorGrid.IsVisible = False

        ' asse x in basso nel formato personalizzato
        ' -----------------------------------------------------

        mySinglePane.XAxis.IsVisible = True

        ' The title is empty but kept, so the layout matches the multi charts.
        mySinglePane.XAxis.Title.FontSpec.Size = titleXFontSize

        ' The X title text stays empty.
        mySinglePane.XAxis.Title.Text = ""

        mySinglePane.XAxis.Scale.FontSpec.Angle = 0
        ' Automatic formatting is off so the custom date format applies.
        mySinglePane.XAxis.Scale.FormatAuto = False

        ' The major X grid is drawn on the single chart.
        mySinglePane.XAxis.MajorGrid.IsVisible = True

        ' A dash of 10 with a gap of 0 gives solid lines.
        mySinglePane.XAxis.MajorGrid.DashOn = 10
        mySinglePane.XAxis.MajorGrid.DashOff = 0
        ' The minor X grid gets the same solid style.
        mySinglePane.XAxis.MinorGrid.DashOn = 10
        mySinglePane.XAxis.MinorGrid.DashOff = 0

        ' Both X grids are light gray.
        mySinglePane.XAxis.MajorGrid.Color = Color.LightGray
        ' The minor X grid uses the same colour.
        mySinglePane.XAxis.MinorGrid.Color = Color.LightGray

        ' labels asse x'ss
        ' --------------------------------------------------
        mySinglePane.XAxis.Scale.FontSpec.Size = labelsXfontSize

        ' The X title text is set empty again here.
        mySinglePane.XAxis.Title.Text = ""

        ' The X title stays visible, which keeps its space below the labels.
        mySinglePane.XAxis.Title.IsVisible = True
        ' This uses the same two-line date and time label pattern as the multi charts.
        mySinglePane.XAxis.Type = ZedGraph.AxisType.Date
        ' The parts are built from SeparatoreData and SeparatoreOre, in the same order as the
        ' multi charts.
        mySinglePane.XAxis.Scale.Format = String.Format("yyyy{0}MM{1}dd{2}HH{3}mm{4}ss", _
                                                   SeparatoreData, _
                                                   SeparatoreData, _
                                                   ControlChars.NewLine, _
                                                   SeparatoreOre, _
                                                   SeparatoreOre)

        ' Step sizes are automatic, and minor ticks are short.
        mySinglePane.XAxis.Scale.MajorStepAuto = True
        ' The minor step is also chosen automatically.
        mySinglePane.XAxis.Scale.MinorStepAuto = True
        ' Minor ticks are short because the minor grid is off.
        mySinglePane.XAxis.MinorTic.Size = 1

        ' parametri risoluzione labels asse x
        mySinglePane.XAxis.MajorGrid.IsVisible = True
        ' Only the major X grid is shown, and overlapping labels are dropped.
        mySinglePane.XAxis.MinorGrid.IsVisible = False
        ' Labels that would overlap are skipped.
        mySinglePane.XAxis.Scale.IsPreventLabelOverlap = True

        ' parametri asse y
        ' --------------------------------------------------

        mySinglePane.YAxis.IsVisible = True
        ' The Y axis is visible and its title is hidden, as on the multi charts.
        mySinglePane.YAxis.Scale.FontSpec.Size = labelsYfontSize

        ' The Y title is hidden but keeps its font size.
        mySinglePane.YAxis.Title.IsVisible = False
        ' The title font size is set for when the title is shown.
        mySinglePane.YAxis.Title.FontSpec.Size = titleYFontSize

        ' defini la maschera di editing delle ordinate
        mySinglePane.YAxis.Scale.Format = "F2"

        ' major grid
        ' --------------------------------------------------
        mySinglePane.YAxis.MajorGrid.IsVisible = True
        ' There is no special zero line, and the major grid is solid.
        mySinglePane.YAxis.MajorGrid.IsZeroLine = False
        ' A dash of 10 with a gap of 0 keeps the major grid solid.
        mySinglePane.YAxis.MajorGrid.DashOn = 10
        ' A gap of 0 means no breaks in the line.
        mySinglePane.YAxis.MajorGrid.DashOff = 0

        ' minor grid
        ' --------------------------------------------------
        mySinglePane.YAxis.MinorGrid.IsVisible = False
        ' The minor Y grid is styled but not drawn.
        mySinglePane.YAxis.MinorGrid.DashOn = 10
        ' A gap of 0 would draw it solid if it were shown.
        mySinglePane.YAxis.MinorGrid.DashOff = 0

        ' colori
        ' --------------------------------------------------
        mySinglePane.YAxis.MajorGrid.Color = Color.LightGray
        ' The minor Y grid uses the same light gray.
        mySinglePane.YAxis.MinorGrid.Color = Color.LightGray


        ' The Y range follows the data automatically.
        mySinglePane.YAxis.Scale.MaxAuto = True
        ' The minimum is also computed from the data.
        mySinglePane.YAxis.Scale.MinAuto = True

    End Sub

    ' ****************************************************************************************
    ' crea i grafici istogramma  e a torta
    ' ****************************************************************************************
    Sub CreaGrafici()

        ' With no measures, nothing is sized or created, and any arrays and controls from a
        ' previous call stay as they were.
        If (NumeroMisure = 0) Then
            Return
        End If


        ' Per-measure arrays get NumeroMisure elements, with indexes 0 to NumeroMisure - 1. ReDim
        ' without Preserve drops any earlier contents, so every setting must be filled again
        ' below.
        ReDim zed(NumeroMisure - 1)
        ReDim myPane(NumeroMisure - 1)
        ReDim myCurve(NumeroMisure - 1)
        ReDim myCurve_alarm_a(NumeroMisure - 1)
        ReDim myCurve_alarm_b(NumeroMisure - 1)

        ' The display flags are shared through Variabili, so the chart settings code reads the
        ' same arrays.
        ReDim Variabili.fg_ShowMarker(NumeroMisure - 1)
        ReDim Variabili.fg_ShowCurve(NumeroMisure - 1)


        ' The colour, line width and axis arrays are one entry per measure. Each axis has its own
        ' auto-scale flag and a fixed minimum and maximum.
        ReDim Variabili.colorCurve(NumeroMisure - 1)
        ReDim Variabili.curveWidth(NumeroMisure - 1)
        ReDim Variabili.fg_NewAxis(NumeroMisure - 1)
        ReDim Variabili.fg_NewAxis_AutoScale(NumeroMisure - 1)
        ReDim Variabili.valMin_NewAxis(NumeroMisure - 1)
        ReDim Variabili.valMax_NewAxis(NumeroMisure - 1)

        ' These hold the settings for the first axis.
        ReDim Variabili.fg_FirstAxis(NumeroMisure - 1)
        ReDim Variabili.fg_FirstAxis_AutoScale(NumeroMisure - 1)
        ReDim Variabili.valMin_FirstAxis(NumeroMisure - 1)
        ReDim Variabili.valMax_FirstAxis(NumeroMisure - 1)

        ' These hold the settings for the second axis.
        ReDim Variabili.fg_SecondAxis(NumeroMisure - 1)
        ReDim Variabili.fg_SecondAxis_AutoScale(NumeroMisure - 1)
        ReDim Variabili.valMin_SecondAxis(NumeroMisure - 1)
        ReDim Variabili.valMax_SecondAxis(NumeroMisure - 1)

        ' This flag array also has one entry per measure.
        ReDim Variabili.fg_MultiChart(NumeroMisure - 1)

        ' The type, unit and alarm arrays always have 63 entries, indexes 0 to 62, whatever the
        ' measure count.
        ReDim Variabili.type_meas(62)
        ReDim Variabili.unit_meas(62)

        ' Two alarm levels are kept, a and b. Each level has a show flag, a threshold value and a
        ' shading flag.
        ReDim Variabili.fg_alarm_a_show(62)
        ReDim Variabili.val_alarm_a(62)
        ReDim Variabili.fg_shadow_alarm_a(62)

        ' Alarm level b uses the same three arrays as level a.
        ReDim Variabili.fg_alarm_b_show(62)
        ReDim Variabili.val_alarm_b(62)
        ReDim Variabili.fg_shadow_alarm_b(62)


        ' legge le info del chart per riporre la configurazione corretta
        ' ***********************************************************************************
        If LeggiInfoChart("db_renvifen", NomeFileMySQL) = False Then

            ' non ce le siste per cui inizializza i paramentri
            ' *******************************************************************************
            For itr As Integer = 0 To zed.Length - 1
                ' Default values apply only when no saved chart settings were found for this file:
                ' marker hidden, curve shown, red line of width 1.
                Variabili.fg_ShowMarker(itr) = False
                Variabili.fg_ShowCurve(itr) = True
                Variabili.colorCurve(itr) = Color.Red
                Variabili.curveWidth(itr) = 1

                ' By default the curve sits on the first axis, auto-scaled. The fixed range of 0
                ' to 100 is kept for when auto-scale is turned off.
                Variabili.fg_NewAxis(itr) = False
                Variabili.fg_NewAxis_AutoScale(itr) = True
                Variabili.valMin_NewAxis(itr) = 0
                Variabili.valMax_NewAxis(itr) = 100


                ' The first axis is the one enabled by default.
                Variabili.fg_FirstAxis(itr) = True
                Variabili.fg_FirstAxis_AutoScale(itr) = True
                Variabili.valMin_FirstAxis(itr) = 0
                Variabili.valMax_FirstAxis(itr) = 100

                ' The second axis is off by default.
                Variabili.fg_SecondAxis(itr) = False
                Variabili.fg_SecondAxis_AutoScale(itr) = True
                Variabili.valMin_SecondAxis(itr) = 0
                Variabili.valMax_SecondAxis(itr) = 100


                ' The multi-chart flag starts off for each measure.
                Variabili.fg_MultiChart(itr) = False


                ' Type and unit start at 0 for each measure.
                Variabili.type_meas(itr) = 0
                Variabili.unit_meas(itr) = 0

                ' Both alarms start hidden, with a threshold of 0 and no shading.
                Variabili.fg_alarm_a_show(itr) = False
                Variabili.val_alarm_a(itr) = 0
                Variabili.fg_shadow_alarm_a(itr) = 0

                ' Alarm b starts the same way as alarm a.
                Variabili.fg_alarm_b_show(itr) = False
                Variabili.val_alarm_b(itr) = 0
                Variabili.fg_shadow_alarm_b(itr) = 0

            Next itr

        End If


        ' One new control is created for each measure and added to the multi-chart panel. The
        ' controls are placed later by ReLocationGraphs.
        For itr As Integer = 0 To zed.Length - 1

            ' A new control is made for each measure.
            zed(itr) = New ZedGraph.ZedGraphControl()
            With zed(itr)
                ' Wheel zoom is off, and horizontal and vertical editing is on. The synchronize
                ' flags tie axis changes across controls that share them.
                .Tag = ""
                .BackColor = System.Drawing.Color.Transparent
                .Font = New System.Drawing.Font("Courier New", 10.0!)
                .ForeColor = System.Drawing.SystemColors.ControlText
                .IsEnableWheelZoom = False
                .IsAutoScrollRange = True
                .IsEnableHEdit = True
                .IsEnableVEdit = True
                .IsShowPointValues = True
                .IsSynchronizeXAxes = True
                .IsSynchronizeYAxes = True
                .Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
                ' The name carries the measure index, for example zed_3 for the fourth measure,
                ' and TabIndex is 100 + index.
                .Name = String.Format("zed_{0}", itr)
                .PointValueFormat = "g"
                ' All scroll limits and the scroll grace are zero, so IsAutoScrollRange sets the
                ' scroll range from the data.
                .ScrollGrace = 0.0R
                .ScrollMaxX = 0.0R
                .ScrollMaxY = 0.0R
                .ScrollMaxY2 = 0.0R
                .ScrollMinX = 0.0R
                .ScrollMinY = 0.0R
                .ScrollMinY2 = 0.0R
                .TabIndex = 100 + itr
            End With

            ' This pane is replaced by the control's own GraphPane in Initialize_Graphs.
            myPane(itr) = New ZedGraph.GraphPane()

            ' Controls are only added here. Placement and size are left to ReLocationGraphs.
            Panel_MultiGraphs.Controls.Add(zed(itr))

        Next

        ' The single chart uses the same settings, but fills its panel and has no border, because
        ' it is the only control there.
        zedSingle = New ZedGraph.ZedGraphControl()
        With zedSingle
            .Tag = ""
            .BackColor = System.Drawing.Color.Transparent
            .Font = New System.Drawing.Font("Courier New", 10.0!)
            .ForeColor = System.Drawing.SystemColors.ControlText
            .IsEnableWheelZoom = False
            .IsAutoScrollRange = True
            .IsEnableHEdit = True
            .IsEnableVEdit = True
            .IsShowPointValues = True
            .IsSynchronizeXAxes = True
            .IsSynchronizeYAxes = True
            .Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
            .Name = "zedSingle"
            .PointValueFormat = "g"
            .ScrollGrace = 0.0R
            .ScrollMaxX = 0.0R
            .ScrollMaxY = 0.0R
            .ScrollMaxY2 = 0.0R
            .ScrollMinX = 0.0R
            .ScrollMinY = 0.0R
            .ScrollMinY2 = 0.0R
            ' TabIndex 1000 keeps it after the multi-chart controls in tab order.
            .TabIndex = 1000
            .Dock = DockStyle.Fill
            .BorderStyle = BorderStyle.None
        End With

        ' As with myPane, Initialize_Graphs replaces this with zedSingle.GraphPane.
        mySinglePane = New ZedGraph.GraphPane()
        ' The single chart is added to its own panel.
        Panel_SingleGraph.Controls.Add(zedSingle)


    End Sub


    ' ****************************************************************************************
    ' riposiziona i grafici
    ' ****************************************************************************************
    Sub ReLocationGraphs()


        ' With no measures, zed may be empty or left over from earlier, so nothing is placed.
        If (NumeroMisure = 0) Then
            Return
        End If

        ' Every control is hidden first, then each one is shown only if fg_ShowCurve for its index
        ' is true. fg_ShowCurve must have at least as many entries as zed.
        For itr As Integer = 0 To zed.Length - 1
            zed(itr).Visible = False
        Next

        ' calcola quante curve  visibile
        For itr As Integer = 0 To zed.Length - 1
            ' The visibility of each control follows its show flag.
            zed(itr).Visible = fg_ShowCurve(itr)
        Next

        ' This counts the visible controls placed so far and sets the next control's vertical
        ' slot.
        Dim num_graph_visibili As Integer = 0

        ' calcola quante curve  visibile
        For itr As Integer = 0 To zed.Length - 1

            ' se il grafico  visibile lo posiziona e lo dimensiona
            ' --------------------------------------------------
            If zed(itr).Visible = True Then

                ' Each visible chart is as large as Panel2 less the margins, and charts are
                ' stacked top to bottom. For example, a Panel2 of 500×300 gives 460×280 charts at
                ' y = 10, 300 and 590. Hidden charts take no slot.
                Dim larghezza_graph As Integer = SplitContainer1.Panel2.Size.Width - 40
                Dim altezza_graph As Integer = SplitContainer1.Panel2.Size.Height - 20
                ' The position is (chart height + 10) × slot + 10.
                Dim posizione_verticale As Integer = (altezza_graph + 10) * num_graph_visibili + 10

                ' Each chart starts 10 pixels from the left edge.
                zed(itr).Location = New Point(10, posizione_verticale)
                zed(itr).Size = New System.Drawing.Size(larghezza_graph, altezza_graph)

                ' The slot moves on only for a visible chart.
                num_graph_visibili += 1

            End If

        Next

    End Sub

#End Region

    ' ****************************************************************************************
    ' verifica la connessioen al database
    ' ****************************************************************************************
    Private Sub ConnessioneMySQL()


        ' The status label is reset before connecting, so a failed attempt never shows the
        ' previous state.
        MySQL_status.Text = "-"
        MySQL_data.Text = ""

        Try
            ' The connection string names no database, so queries must name the schema, as the
            ' "db_renvifen" call above does. Allow User Variables lets SQL use @variables, and
            ' convert zero datetime returns zero dates as DateTime.MinValue instead of failing.
            Dim connsetup As String = String.Format("server={0};port={1};user id={2}; password={3};Allow User Variables=True; convert zero datetime=True",
                                                    Server_MySQL_Text,
                                                    Port_MySQL_Text,
                                                    UserId_MySQL_Text,
                                                    Password_MySQL_Text)

            ' The open connection is kept in a field for later queries.
            MySQL_VisualizzaDati_Connection = New MySqlConnection(connsetup)

            ' Open throws if the server cannot be reached or the login is refused, and control
            ' moves to the Catch block.
            MySQL_VisualizzaDati_Connection.Open()

            ' On success the status shows the looked-up text with server:port on a green
            ' background.
            MySQL_status.Text = StringaTesto(3275) + " " + Server_MySQL_Text + ":" + Port_MySQL_Text

            MySQL_status.BackColor = Color.Green
            MySQL_status.ForeColor = Color.White

            ' Other code checks this flag before using the connection.
            fg_VisualizzaDati_MySQL_Connect = True


        Catch e As Exception
            ' On failure the flag is cleared and the status turns red.
            fg_VisualizzaDati_MySQL_Connect = False


            ' The status text reports the failed connection.
            MySQL_status.Text = StringaTesto(3276)

            ' Red marks the failure.
            MySQL_status.BackColor = Color.Red
            MySQL_status.ForeColor = Color.White


            ' The warning names the server that failed.
            Dim messaggio As String = String.Format("{0} {1}", StringaTesto(3277), Server_MySQL_Text)
            ' The warning is shown before the form closes.
            MessageBox.Show(messaggio, "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Closing the form here ends the data view when there is no connection.
            Me.Close()

        End Try


    End Sub

End Class
