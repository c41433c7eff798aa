Imports ExpTreeLib

Partial Class MDIParent1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the MDI Form Designer
    'It can be modified using the MDI Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParent1))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonitorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Dump = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Import = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Connection = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Connect = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_ConnectionSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSM_MySQL = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_DeviceType = New System.Windows.Forms.ToolStripMenuItem()
        Me.Attivita_AbbigliamentoToolMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.AttivitaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CartellaDiLavoroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalcolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_psico = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_moderato = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_discomfort = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_cold = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_hot_7243 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_hot_7933 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_biomet = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClockToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Refresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.InfoStrumentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AggFirmwToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AggSoftwToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TreeviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DettagliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IconeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LicenzaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.RichiestaLicenzeProdToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AttivazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.LanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItalianToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GermanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrenchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpanishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PortugueseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BrazilianToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.MySQL_status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSS_Command = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TSB_Connect = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSB_Monitor = New System.Windows.Forms.ToolStripButton()
        Me.TSB_Import = New System.Windows.Forms.ToolStripButton()
        Me.TSB_Dump = New System.Windows.Forms.ToolStripButton()
        Me.TSB_ViewData = New System.Windows.Forms.ToolStripButton()
        Me.TSB_Report = New System.Windows.Forms.ToolStripButton()
        Me.TSB_Activity = New System.Windows.Forms.ToolStripButton()
        Me.TSB_Calculator = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TSB_psico = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSB_moderato = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSB_discomfort = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSB_cold = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSB_hot_7243 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSB_hot_7933 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSB_biomet = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSB_Exit = New System.Windows.Forms.ToolStripButton()
        Me.TSB_DateTime = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSB_Help = New System.Windows.Forms.ToolStripButton()
        Me.TSB_Logo = New System.Windows.Forms.ToolStripLabel()
        Me.TSB_Refresh = New System.Windows.Forms.ToolStripButton()
        Me.Lv1 = New System.Windows.Forms.ListView()
        Me.ColumnHeaderName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderSize = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderModifyDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ExpTree1 = New ExpTreeLib.ExpTree()
        Me.ExpTree2 = New ExpTreeLib.ExpTree()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Lb_MySQL_dumpOK = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ProgressBar_MySQL = New System.Windows.Forms.ProgressBar()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TextBox2 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ListBox_SerCmd = New System.Windows.Forms.ListBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TSSL_filePath = New System.Windows.Forms.ToolStripStatusLabel()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.MenuStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.TSM_Connection, Me.Attivita_AbbigliamentoToolMenu, Me.ToolsMenu, Me.ViewMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Padding = New System.Windows.Forms.Padding(3, 1, 0, 1)
        Me.MenuStrip.Size = New System.Drawing.Size(1538, 25)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MonitorToolStripMenuItem, Me.TSM_Dump, Me.TSM_Import, Me.NewToolStripMenuItem, Me.ReportToolStripMenuItem, Me.ToolStripSeparator4, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(41, 23)
        Me.FileMenu.Text = "&File"
        '
        'MonitorToolStripMenuItem
        '
        Me.MonitorToolStripMenuItem.Image = My.Resources.Resources.chart_area_32
        Me.MonitorToolStripMenuItem.Name = "MonitorToolStripMenuItem"
        Me.MonitorToolStripMenuItem.Size = New System.Drawing.Size(169, 38)
        Me.MonitorToolStripMenuItem.Text = "monitor"
        '
        'TSM_Dump
        '
        Me.TSM_Dump.Image = My.Resources.Resources.dump_32
        Me.TSM_Dump.Name = "TSM_Dump"
        Me.TSM_Dump.Size = New System.Drawing.Size(169, 38)
        Me.TSM_Dump.Text = "TSM_Dump"
        '
        'TSM_Import
        '
        Me.TSM_Import.Image = My.Resources.Resources.dump_32
        Me.TSM_Import.Name = "TSM_Import"
        Me.TSM_Import.Size = New System.Drawing.Size(169, 38)
        Me.TSM_Import.Text = "TSM_Import"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = My.Resources.Resources.view_data_32
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(169, 38)
        Me.NewToolStripMenuItem.Text = "elab dati"
        '
        'ReportToolStripMenuItem
        '
        Me.ReportToolStripMenuItem.Image = My.Resources.Resources.folder_report_32
        Me.ReportToolStripMenuItem.Name = "ReportToolStripMenuItem"
        Me.ReportToolStripMenuItem.Size = New System.Drawing.Size(169, 38)
        Me.ReportToolStripMenuItem.Text = "report"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(166, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = My.Resources.Resources.door_exit_32
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(169, 38)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'TSM_Connection
        '
        Me.TSM_Connection.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM_Connect, Me.TSM_ConnectionSetup, Me.ToolStripSeparator7, Me.TSM_MySQL, Me.TSM_DeviceType})
        Me.TSM_Connection.Name = "TSM_Connection"
        Me.TSM_Connection.Size = New System.Drawing.Size(124, 23)
        Me.TSM_Connection.Text = "TSM_Connection"
        '
        'TSM_Connect
        '
        Me.TSM_Connect.Image = My.Resources.Resources.icons8_scollegato_48
        Me.TSM_Connect.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM_Connect.Name = "TSM_Connect"
        Me.TSM_Connect.Size = New System.Drawing.Size(248, 38)
        Me.TSM_Connect.Text = "TSM_Connect"
        '
        'TSM_ConnectionSetup
        '
        Me.TSM_ConnectionSetup.Image = My.Resources.Resources.gearwheel_32
        Me.TSM_ConnectionSetup.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM_ConnectionSetup.Margin = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.TSM_ConnectionSetup.Name = "TSM_ConnectionSetup"
        Me.TSM_ConnectionSetup.Size = New System.Drawing.Size(248, 38)
        Me.TSM_ConnectionSetup.Text = "TSM_ConnectionSetup"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(245, 6)
        '
        'TSM_MySQL
        '
        Me.TSM_MySQL.Image = My.Resources.Resources.mysql_32
        Me.TSM_MySQL.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM_MySQL.Margin = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.TSM_MySQL.Name = "TSM_MySQL"
        Me.TSM_MySQL.Size = New System.Drawing.Size(248, 38)
        Me.TSM_MySQL.Text = "TSM_MySQL"
        '
        'TSM_DeviceType
        '
        Me.TSM_DeviceType.Image = My.Resources.Resources.device_32
        Me.TSM_DeviceType.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM_DeviceType.Margin = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.TSM_DeviceType.Name = "TSM_DeviceType"
        Me.TSM_DeviceType.Size = New System.Drawing.Size(248, 38)
        Me.TSM_DeviceType.Text = "TSM_DeviceType"
        '
        'Attivita_AbbigliamentoToolMenu
        '
        Me.Attivita_AbbigliamentoToolMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AttivitaToolStripMenuItem, Me.CartellaDiLavoroToolStripMenuItem})
        Me.Attivita_AbbigliamentoToolMenu.Name = "Attivita_AbbigliamentoToolMenu"
        Me.Attivita_AbbigliamentoToolMenu.Size = New System.Drawing.Size(63, 23)
        Me.Attivita_AbbigliamentoToolMenu.Text = "Utente"
        '
        'AttivitaToolStripMenuItem
        '
        Me.AttivitaToolStripMenuItem.Image = My.Resources.Resources.worker_32
        Me.AttivitaToolStripMenuItem.Name = "AttivitaToolStripMenuItem"
        Me.AttivitaToolStripMenuItem.Size = New System.Drawing.Size(197, 38)
        Me.AttivitaToolStripMenuItem.Text = "Attivita"
        '
        'CartellaDiLavoroToolStripMenuItem
        '
        Me.CartellaDiLavoroToolStripMenuItem.Image = My.Resources.Resources.folder_32_gearwheel_16
        Me.CartellaDiLavoroToolStripMenuItem.Name = "CartellaDiLavoroToolStripMenuItem"
        Me.CartellaDiLavoroToolStripMenuItem.Size = New System.Drawing.Size(197, 38)
        Me.CartellaDiLavoroToolStripMenuItem.Text = "Cartella di lavoro"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CalcolToolStripMenuItem, Me.ToolStripSeparator2, Me.ClockToolStripMenuItem1, Me.TSM_Refresh, Me.ToolStripSeparator9, Me.InfoStrumentoToolStripMenuItem, Me.AggFirmwToolStripMenuItem, Me.AggSoftwToolStripMenuItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(80, 23)
        Me.ToolsMenu.Text = "strumenti"
        '
        'CalcolToolStripMenuItem
        '
        Me.CalcolToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM_psico, Me.TSM_moderato, Me.TSM_discomfort, Me.TSM_cold, Me.TSM_hot_7243, Me.TSM_hot_7933, Me.TSM_biomet})
        Me.CalcolToolStripMenuItem.Image = My.Resources.Resources.calculator_321
        Me.CalcolToolStripMenuItem.Name = "CalcolToolStripMenuItem"
        Me.CalcolToolStripMenuItem.Size = New System.Drawing.Size(196, 38)
        Me.CalcolToolStripMenuItem.Text = "calcol"
        '
        'TSM_psico
        '
        Me.TSM_psico.Image = My.Resources.Resources.chart_spline_32
        Me.TSM_psico.Name = "TSM_psico"
        Me.TSM_psico.Size = New System.Drawing.Size(192, 38)
        Me.TSM_psico.Text = "TSM_psico"
        '
        'TSM_moderato
        '
        Me.TSM_moderato.Image = My.Resources.Resources.object_cube_green_32
        Me.TSM_moderato.Name = "TSM_moderato"
        Me.TSM_moderato.Size = New System.Drawing.Size(192, 38)
        Me.TSM_moderato.Text = "TSM_moderato"
        '
        'TSM_discomfort
        '
        Me.TSM_discomfort.Image = My.Resources.Resources.object_cube_green_32
        Me.TSM_discomfort.Name = "TSM_discomfort"
        Me.TSM_discomfort.Size = New System.Drawing.Size(192, 38)
        Me.TSM_discomfort.Text = "TSM_discomfort"
        '
        'TSM_cold
        '
        Me.TSM_cold.Image = My.Resources.Resources.object_cube_blue_32
        Me.TSM_cold.Name = "TSM_cold"
        Me.TSM_cold.Size = New System.Drawing.Size(192, 38)
        Me.TSM_cold.Text = "TSM_cold"
        '
        'TSM_hot_7243
        '
        Me.TSM_hot_7243.Image = My.Resources.Resources.object_cube_yellow_32
        Me.TSM_hot_7243.Name = "TSM_hot_7243"
        Me.TSM_hot_7243.Size = New System.Drawing.Size(192, 38)
        Me.TSM_hot_7243.Text = "TSM_hot_7243"
        '
        'TSM_hot_7933
        '
        Me.TSM_hot_7933.Image = My.Resources.Resources.object_cube_red_32
        Me.TSM_hot_7933.Name = "TSM_hot_7933"
        Me.TSM_hot_7933.Size = New System.Drawing.Size(192, 38)
        Me.TSM_hot_7933.Text = "TSM_hot_7933"
        '
        'TSM_biomet
        '
        Me.TSM_biomet.Image = My.Resources.Resources.shapes_32
        Me.TSM_biomet.Name = "TSM_biomet"
        Me.TSM_biomet.Size = New System.Drawing.Size(192, 38)
        Me.TSM_biomet.Text = "TSM_biomet"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(193, 6)
        '
        'ClockToolStripMenuItem1
        '
        Me.ClockToolStripMenuItem1.Image = My.Resources.Resources.alarmclock_32
        Me.ClockToolStripMenuItem1.Name = "ClockToolStripMenuItem1"
        Me.ClockToolStripMenuItem1.Size = New System.Drawing.Size(196, 38)
        Me.ClockToolStripMenuItem1.Text = "Clock"
        '
        'TSM_Refresh
        '
        Me.TSM_Refresh.Image = My.Resources.Resources.nav_refresh_32
        Me.TSM_Refresh.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM_Refresh.Name = "TSM_Refresh"
        Me.TSM_Refresh.Size = New System.Drawing.Size(196, 38)
        Me.TSM_Refresh.Text = "TSM_Refresh"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(193, 6)
        '
        'InfoStrumentoToolStripMenuItem
        '
        Me.InfoStrumentoToolStripMenuItem.Image = My.Resources.Resources.info_32
        Me.InfoStrumentoToolStripMenuItem.Name = "InfoStrumentoToolStripMenuItem"
        Me.InfoStrumentoToolStripMenuItem.Size = New System.Drawing.Size(196, 38)
        Me.InfoStrumentoToolStripMenuItem.Text = "info strumento"
        '
        'AggFirmwToolStripMenuItem
        '
        Me.AggFirmwToolStripMenuItem.Image = My.Resources.Resources.kermit_32
        Me.AggFirmwToolStripMenuItem.Name = "AggFirmwToolStripMenuItem"
        Me.AggFirmwToolStripMenuItem.Size = New System.Drawing.Size(196, 38)
        Me.AggFirmwToolStripMenuItem.Text = "agg. firmw."
        '
        'AggSoftwToolStripMenuItem
        '
        Me.AggSoftwToolStripMenuItem.Image = CType(resources.GetObject("AggSoftwToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AggSoftwToolStripMenuItem.Name = "AggSoftwToolStripMenuItem"
        Me.AggSoftwToolStripMenuItem.Size = New System.Drawing.Size(196, 38)
        Me.AggSoftwToolStripMenuItem.Text = "agg. softw."
        Me.AggSoftwToolStripMenuItem.Visible = False
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarToolStripMenuItem, Me.StatusBarToolStripMenuItem, Me.TreeviewToolStripMenuItem, Me.DettagliToolStripMenuItem, Me.IconeToolStripMenuItem})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(50, 23)
        Me.ViewMenu.Text = "&View"
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.Checked = True
        Me.ToolBarToolStripMenuItem.CheckOnClick = True
        Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        Me.ToolBarToolStripMenuItem.Size = New System.Drawing.Size(180, 24)
        Me.ToolBarToolStripMenuItem.Text = "&Toolbar"
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.Checked = True
        Me.StatusBarToolStripMenuItem.CheckOnClick = True
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        Me.StatusBarToolStripMenuItem.Size = New System.Drawing.Size(180, 24)
        Me.StatusBarToolStripMenuItem.Text = "&Status Bar"
        '
        'TreeviewToolStripMenuItem
        '
        Me.TreeviewToolStripMenuItem.Checked = True
        Me.TreeviewToolStripMenuItem.CheckOnClick = True
        Me.TreeviewToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TreeviewToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TreeviewToolStripMenuItem.Name = "TreeviewToolStripMenuItem"
        Me.TreeviewToolStripMenuItem.Size = New System.Drawing.Size(180, 24)
        Me.TreeviewToolStripMenuItem.Text = "Tree &View"
        '
        'DettagliToolStripMenuItem
        '
        Me.DettagliToolStripMenuItem.Checked = True
        Me.DettagliToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DettagliToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DettagliToolStripMenuItem.Name = "DettagliToolStripMenuItem"
        Me.DettagliToolStripMenuItem.Size = New System.Drawing.Size(180, 24)
        Me.DettagliToolStripMenuItem.Text = "dettagli"
        Me.DettagliToolStripMenuItem.Visible = False
        '
        'IconeToolStripMenuItem
        '
        Me.IconeToolStripMenuItem.Checked = True
        Me.IconeToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IconeToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.IconeToolStripMenuItem.Name = "IconeToolStripMenuItem"
        Me.IconeToolStripMenuItem.Size = New System.Drawing.Size(180, 24)
        Me.IconeToolStripMenuItem.Text = "icone"
        Me.IconeToolStripMenuItem.Visible = False
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.LicenzaToolStripMenuItem, Me.ToolStripSeparator3, Me.RichiestaLicenzeProdToolStripMenuItem, Me.AttivazioneToolStripMenuItem, Me.ToolStripSeparator8, Me.LanguageToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(49, 23)
        Me.HelpMenu.Text = "&Help"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Image = My.Resources.Resources.question_32
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(221, 38)
        Me.ContentsToolStripMenuItem.Text = "Manuale"
        '
        'LicenzaToolStripMenuItem
        '
        Me.LicenzaToolStripMenuItem.Image = My.Resources.Resources.symbol_copyright_32
        Me.LicenzaToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.LicenzaToolStripMenuItem.Name = "LicenzaToolStripMenuItem"
        Me.LicenzaToolStripMenuItem.Size = New System.Drawing.Size(221, 38)
        Me.LicenzaToolStripMenuItem.Text = "licenza"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(218, 6)
        '
        'RichiestaLicenzeProdToolStripMenuItem
        '
        Me.RichiestaLicenzeProdToolStripMenuItem.Image = My.Resources.Resources.newFile_32
        Me.RichiestaLicenzeProdToolStripMenuItem.Name = "RichiestaLicenzeProdToolStripMenuItem"
        Me.RichiestaLicenzeProdToolStripMenuItem.Size = New System.Drawing.Size(221, 38)
        Me.RichiestaLicenzeProdToolStripMenuItem.Text = "richiesta licenze prod"
        Me.RichiestaLicenzeProdToolStripMenuItem.Visible = False
        '
        'AttivazioneToolStripMenuItem
        '
        Me.AttivazioneToolStripMenuItem.Image = My.Resources.Resources.sbloccare_32
        Me.AttivazioneToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.AttivazioneToolStripMenuItem.Name = "AttivazioneToolStripMenuItem"
        Me.AttivazioneToolStripMenuItem.Size = New System.Drawing.Size(221, 38)
        Me.AttivazioneToolStripMenuItem.Text = "attivazione"
        Me.AttivazioneToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(218, 6)
        Me.ToolStripSeparator8.Visible = False
        '
        'LanguageToolStripMenuItem
        '
        Me.LanguageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItalianToolStripMenuItem, Me.EnglishToolStripMenuItem, Me.GermanToolStripMenuItem, Me.FrenchToolStripMenuItem, Me.SpanishToolStripMenuItem, Me.PortugueseToolStripMenuItem, Me.BrazilianToolStripMenuItem})
        Me.LanguageToolStripMenuItem.Image = My.Resources.Resources.flag_italy_32
        Me.LanguageToolStripMenuItem.Name = "LanguageToolStripMenuItem"
        Me.LanguageToolStripMenuItem.Size = New System.Drawing.Size(221, 38)
        Me.LanguageToolStripMenuItem.Text = "Language"
        '
        'ItalianToolStripMenuItem
        '
        Me.ItalianToolStripMenuItem.Image = My.Resources.Resources.flag_italy_32
        Me.ItalianToolStripMenuItem.Name = "ItalianToolStripMenuItem"
        Me.ItalianToolStripMenuItem.Size = New System.Drawing.Size(163, 38)
        Me.ItalianToolStripMenuItem.Text = "Italian"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Image = My.Resources.Resources.flag_great_britain_32
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Size = New System.Drawing.Size(163, 38)
        Me.EnglishToolStripMenuItem.Text = "English"
        '
        'GermanToolStripMenuItem
        '
        Me.GermanToolStripMenuItem.Image = My.Resources.Resources.flag_germany_32
        Me.GermanToolStripMenuItem.Name = "GermanToolStripMenuItem"
        Me.GermanToolStripMenuItem.Size = New System.Drawing.Size(163, 38)
        Me.GermanToolStripMenuItem.Text = "German"
        '
        'FrenchToolStripMenuItem
        '
        Me.FrenchToolStripMenuItem.Image = My.Resources.Resources.flag_france_32
        Me.FrenchToolStripMenuItem.Name = "FrenchToolStripMenuItem"
        Me.FrenchToolStripMenuItem.Size = New System.Drawing.Size(163, 38)
        Me.FrenchToolStripMenuItem.Text = "French"
        '
        'SpanishToolStripMenuItem
        '
        Me.SpanishToolStripMenuItem.Image = My.Resources.Resources.flag_spain_32
        Me.SpanishToolStripMenuItem.Name = "SpanishToolStripMenuItem"
        Me.SpanishToolStripMenuItem.Size = New System.Drawing.Size(163, 38)
        Me.SpanishToolStripMenuItem.Text = "Spanish"
        '
        'PortugueseToolStripMenuItem
        '
        Me.PortugueseToolStripMenuItem.Image = My.Resources.Resources.flag_portugal_32
        Me.PortugueseToolStripMenuItem.Name = "PortugueseToolStripMenuItem"
        Me.PortugueseToolStripMenuItem.Size = New System.Drawing.Size(163, 38)
        Me.PortugueseToolStripMenuItem.Text = "Portuguese"
        '
        'BrazilianToolStripMenuItem
        '
        Me.BrazilianToolStripMenuItem.Image = My.Resources.Resources.flag_brazil_32
        Me.BrazilianToolStripMenuItem.Name = "BrazilianToolStripMenuItem"
        Me.BrazilianToolStripMenuItem.Size = New System.Drawing.Size(163, 38)
        Me.BrazilianToolStripMenuItem.Text = "Brazilian"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = My.Resources.Resources.info_32
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(221, 38)
        Me.AboutToolStripMenuItem.Text = "&About ..."
        '
        'StatusStrip
        '
        Me.StatusStrip.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.StatusStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MySQL_status, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel4, Me.TSS_Command})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 692)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip.Size = New System.Drawing.Size(1538, 28)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'MySQL_status
        '
        Me.MySQL_status.BackColor = System.Drawing.SystemColors.Control
        Me.MySQL_status.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.MySQL_status.Name = "MySQL_status"
        Me.MySQL_status.Size = New System.Drawing.Size(101, 23)
        Me.MySQL_status.Text = "MySQL_status"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatusLabel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(71, 23)
        Me.ToolStripStatusLabel2.Text = "Status"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatusLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(71, 23)
        Me.ToolStripStatusLabel1.Text = "Status"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatusLabel4.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(71, 23)
        Me.ToolStripStatusLabel4.Text = "Status"
        '
        'TSS_Command
        '
        Me.TSS_Command.BackColor = System.Drawing.Color.Transparent
        Me.TSS_Command.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.TSS_Command.Name = "TSS_Command"
        Me.TSS_Command.Size = New System.Drawing.Size(100, 23)
        Me.TSS_Command.Text = "TSS_Command"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSB_Connect, Me.ToolStripSeparator6, Me.TSB_Monitor, Me.TSB_Import, Me.TSB_Dump, Me.TSB_ViewData, Me.TSB_Report, Me.TSB_Activity, Me.TSB_Calculator, Me.TSB_Exit, Me.TSB_DateTime, Me.ToolStripSeparator12, Me.TSB_Help, Me.TSB_Logo, Me.TSB_Refresh})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1538, 60)
        Me.ToolStrip1.TabIndex = 35
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TSB_Connect
        '
        Me.TSB_Connect.AutoSize = False
        Me.TSB_Connect.BackColor = System.Drawing.SystemColors.Control
        Me.TSB_Connect.ForeColor = System.Drawing.Color.Black
        Me.TSB_Connect.Image = My.Resources.Resources.icons8_collegato_48
        Me.TSB_Connect.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Connect.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_Connect.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSB_Connect.Name = "TSB_Connect"
        Me.TSB_Connect.Size = New System.Drawing.Size(120, 57)
        Me.TSB_Connect.Text = "TSB_Connect"
        Me.TSB_Connect.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Connect.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 60)
        '
        'TSB_Monitor
        '
        Me.TSB_Monitor.Image = My.Resources.Resources.chart_area_32
        Me.TSB_Monitor.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Monitor.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_Monitor.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSB_Monitor.Name = "TSB_Monitor"
        Me.TSB_Monitor.Size = New System.Drawing.Size(91, 57)
        Me.TSB_Monitor.Text = "TSB_Monitor"
        Me.TSB_Monitor.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Monitor.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSB_Import
        '
        Me.TSB_Import.Image = My.Resources.Resources.dump_32
        Me.TSB_Import.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Import.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_Import.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSB_Import.Name = "TSB_Import"
        Me.TSB_Import.Size = New System.Drawing.Size(83, 57)
        Me.TSB_Import.Text = "TSB_Import"
        Me.TSB_Import.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Import.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSB_Dump
        '
        Me.TSB_Dump.Image = My.Resources.Resources.dump_32
        Me.TSB_Dump.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Dump.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_Dump.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSB_Dump.Name = "TSB_Dump"
        Me.TSB_Dump.Size = New System.Drawing.Size(79, 57)
        Me.TSB_Dump.Text = "TSB_Dump"
        Me.TSB_Dump.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Dump.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSB_ViewData
        '
        Me.TSB_ViewData.Image = My.Resources.Resources.view_data_32
        Me.TSB_ViewData.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_ViewData.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_ViewData.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSB_ViewData.Name = "TSB_ViewData"
        Me.TSB_ViewData.Size = New System.Drawing.Size(99, 57)
        Me.TSB_ViewData.Text = "TSB_ViewData"
        Me.TSB_ViewData.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_ViewData.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSB_Report
        '
        Me.TSB_Report.Image = My.Resources.Resources.folder_report_32
        Me.TSB_Report.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Report.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_Report.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSB_Report.Name = "TSB_Report"
        Me.TSB_Report.Size = New System.Drawing.Size(82, 57)
        Me.TSB_Report.Text = "TSB_Report"
        Me.TSB_Report.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Report.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSB_Activity
        '
        Me.TSB_Activity.Image = My.Resources.Resources.worker_32
        Me.TSB_Activity.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Activity.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_Activity.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSB_Activity.Name = "TSB_Activity"
        Me.TSB_Activity.Size = New System.Drawing.Size(86, 57)
        Me.TSB_Activity.Text = "TSB_Activity"
        Me.TSB_Activity.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Activity.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSB_Calculator
        '
        Me.TSB_Calculator.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSB_psico, Me.TSB_moderato, Me.TSB_discomfort, Me.TSB_cold, Me.TSB_hot_7243, Me.TSB_hot_7933, Me.TSB_biomet})
        Me.TSB_Calculator.Image = My.Resources.Resources.calculator_321
        Me.TSB_Calculator.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Calculator.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_Calculator.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSB_Calculator.Name = "TSB_Calculator"
        Me.TSB_Calculator.Size = New System.Drawing.Size(111, 57)
        Me.TSB_Calculator.Text = "TSB_Calculator"
        Me.TSB_Calculator.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Calculator.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSB_psico
        '
        Me.TSB_psico.Image = My.Resources.Resources.chart_spline_32
        Me.TSB_psico.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_psico.Name = "TSB_psico"
        Me.TSB_psico.Size = New System.Drawing.Size(187, 38)
        Me.TSB_psico.Text = "TSB_psico"
        '
        'TSB_moderato
        '
        Me.TSB_moderato.Image = My.Resources.Resources.object_cube_green_32
        Me.TSB_moderato.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_moderato.Name = "TSB_moderato"
        Me.TSB_moderato.Size = New System.Drawing.Size(187, 38)
        Me.TSB_moderato.Text = "TSB_moderato"
        '
        'TSB_discomfort
        '
        Me.TSB_discomfort.Image = My.Resources.Resources.object_cube_green_32
        Me.TSB_discomfort.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_discomfort.Name = "TSB_discomfort"
        Me.TSB_discomfort.Size = New System.Drawing.Size(187, 38)
        Me.TSB_discomfort.Text = "TSB_discomfort"
        '
        'TSB_cold
        '
        Me.TSB_cold.Image = My.Resources.Resources.object_cube_blue_32
        Me.TSB_cold.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_cold.Name = "TSB_cold"
        Me.TSB_cold.Size = New System.Drawing.Size(187, 38)
        Me.TSB_cold.Text = "TSB_cold"
        '
        'TSB_hot_7243
        '
        Me.TSB_hot_7243.Image = My.Resources.Resources.object_cube_yellow_32
        Me.TSB_hot_7243.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_hot_7243.Name = "TSB_hot_7243"
        Me.TSB_hot_7243.Size = New System.Drawing.Size(187, 38)
        Me.TSB_hot_7243.Text = "TSB_hot_7243"
        '
        'TSB_hot_7933
        '
        Me.TSB_hot_7933.Image = My.Resources.Resources.object_cube_red_32
        Me.TSB_hot_7933.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_hot_7933.Name = "TSB_hot_7933"
        Me.TSB_hot_7933.Size = New System.Drawing.Size(187, 38)
        Me.TSB_hot_7933.Text = "TSB_hot_7933"
        '
        'TSB_biomet
        '
        Me.TSB_biomet.Image = My.Resources.Resources.shapes_32
        Me.TSB_biomet.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_biomet.Name = "TSB_biomet"
        Me.TSB_biomet.Size = New System.Drawing.Size(187, 38)
        Me.TSB_biomet.Text = "TSB_biomet"
        '
        'TSB_Exit
        '
        Me.TSB_Exit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSB_Exit.Image = My.Resources.Resources.door_exit_32
        Me.TSB_Exit.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Exit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_Exit.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSB_Exit.Name = "TSB_Exit"
        Me.TSB_Exit.Size = New System.Drawing.Size(62, 57)
        Me.TSB_Exit.Text = "TSB_Exit"
        Me.TSB_Exit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Exit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSB_DateTime
        '
        Me.TSB_DateTime.Image = My.Resources.Resources.alarmclock_32
        Me.TSB_DateTime.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_DateTime.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_DateTime.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSB_DateTime.Name = "TSB_DateTime"
        Me.TSB_DateTime.Size = New System.Drawing.Size(99, 57)
        Me.TSB_DateTime.Text = "TSB_DateTime"
        Me.TSB_DateTime.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_DateTime.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 60)
        '
        'TSB_Help
        '
        Me.TSB_Help.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSB_Help.Image = My.Resources.Resources.question_32
        Me.TSB_Help.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Help.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_Help.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSB_Help.Name = "TSB_Help"
        Me.TSB_Help.Size = New System.Drawing.Size(69, 57)
        Me.TSB_Help.Text = "TSB_Help"
        Me.TSB_Help.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Help.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSB_Logo
        '
        Me.TSB_Logo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSB_Logo.AutoSize = False
        Me.TSB_Logo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TSB_Logo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSB_Logo.Image = My.Resources.Resources.galdetix_300x57_proporzioni
        Me.TSB_Logo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_Logo.Name = "TSB_Logo"
        Me.TSB_Logo.Size = New System.Drawing.Size(300, 57)
        Me.TSB_Logo.Text = "TSB_Logo"
        Me.TSB_Logo.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.TSB_Logo.ToolTipText = "Galdetix"
        '
        'TSB_Refresh
        '
        Me.TSB_Refresh.Image = My.Resources.Resources.nav_refresh_32
        Me.TSB_Refresh.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Refresh.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_Refresh.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TSB_Refresh.Name = "TSB_Refresh"
        Me.TSB_Refresh.Size = New System.Drawing.Size(86, 57)
        Me.TSB_Refresh.Text = "TSB_Refresh"
        Me.TSB_Refresh.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Refresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Lv1
        '
        Me.Lv1.BackColor = System.Drawing.Color.White
        Me.Lv1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderName, Me.ColumnHeaderSize, Me.ColumnHeaderType, Me.ColumnHeaderModifyDate})
        Me.Lv1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Lv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lv1.FullRowSelect = True
        Me.Lv1.HideSelection = False
        Me.Lv1.Location = New System.Drawing.Point(0, 0)
        Me.Lv1.Margin = New System.Windows.Forms.Padding(4)
        Me.Lv1.Name = "Lv1"
        Me.Lv1.Size = New System.Drawing.Size(1023, 225)
        Me.Lv1.TabIndex = 5
        Me.Lv1.UseCompatibleStateImageBehavior = False
        Me.Lv1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeaderName
        '
        Me.ColumnHeaderName.Text = "Name"
        Me.ColumnHeaderName.Width = 201
        '
        'ColumnHeaderSize
        '
        Me.ColumnHeaderSize.Text = "Size"
        Me.ColumnHeaderSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeaderSize.Width = 80
        '
        'ColumnHeaderType
        '
        Me.ColumnHeaderType.Text = "Type"
        Me.ColumnHeaderType.Width = 100
        '
        'ColumnHeaderModifyDate
        '
        Me.ColumnHeaderModifyDate.Text = "Modified"
        Me.ColumnHeaderModifyDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeaderModifyDate.Width = 138
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripSeparator1, Me.ToolStripMenuItem1, Me.ToolStripSeparator5, Me.ToolStripMenuItem4})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(220, 130)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ToolStripMenuItem2.Image = My.Resources.Resources.view_data_32
        Me.ToolStripMenuItem2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(219, 38)
        Me.ToolStripMenuItem2.Text = "ToolStripMenuItem2"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(216, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = My.Resources.Resources.filecut_32
        Me.ToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(219, 38)
        Me.ToolStripMenuItem1.Text = "ToolStripMenuItem1"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(216, 6)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Image = My.Resources.Resources.delete_32
        Me.ToolStripMenuItem4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(219, 38)
        Me.ToolStripMenuItem4.Text = "ToolStripMenuItem4"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(4)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ExpTree1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ExpTree2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Lv1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1538, 227)
        Me.SplitContainer1.SplitterDistance = 508
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 37
        '
        'ExpTree1
        '
        Me.ExpTree1.AllowFolderRename = False
        Me.ExpTree1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExpTree1.Location = New System.Drawing.Point(12, 64)
        Me.ExpTree1.Margin = New System.Windows.Forms.Padding(4)
        Me.ExpTree1.Name = "ExpTree1"
        Me.ExpTree1.ShowRootLines = False
        Me.ExpTree1.Size = New System.Drawing.Size(298, 142)
        Me.ExpTree1.StartUpDirectory = ExpTreeLib.ExpTree.StartDir.Desktop
        Me.ExpTree1.TabIndex = 4
        '
        'ExpTree2
        '
        Me.ExpTree2.AllowFolderRename = False
        Me.ExpTree2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExpTree2.Location = New System.Drawing.Point(318, 64)
        Me.ExpTree2.Margin = New System.Windows.Forms.Padding(4)
        Me.ExpTree2.Name = "ExpTree2"
        Me.ExpTree2.ShowRootLines = False
        Me.ExpTree2.Size = New System.Drawing.Size(164, 142)
        Me.ExpTree2.StartUpDirectory = ExpTreeLib.ExpTree.StartDir.Desktop
        Me.ExpTree2.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Button1.Image = My.Resources.Resources.menu_24
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(506, 28)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Margin = New System.Windows.Forms.Padding(4)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel4)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel3)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label11)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.BackColor = System.Drawing.Color.Gray
        Me.SplitContainer2.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer2.Size = New System.Drawing.Size(1538, 351)
        Me.SplitContainer2.SplitterDistance = 509
        Me.SplitContainer2.SplitterWidth = 5
        Me.SplitContainer2.TabIndex = 38
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Lb_MySQL_dumpOK)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Panel2.Location = New System.Drawing.Point(3, 46)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(498, 293)
        Me.Panel2.TabIndex = 12
        '
        'Lb_MySQL_dumpOK
        '
        Me.Lb_MySQL_dumpOK.AutoSize = True
        Me.Lb_MySQL_dumpOK.Location = New System.Drawing.Point(192, 13)
        Me.Lb_MySQL_dumpOK.Name = "Lb_MySQL_dumpOK"
        Me.Lb_MySQL_dumpOK.Size = New System.Drawing.Size(141, 17)
        Me.Lb_MySQL_dumpOK.TabIndex = 11
        Me.Lb_MySQL_dumpOK.Text = "Lb_MySQL_dumpOK"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Button5, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Button4, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ProgressBar_MySQL, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label29, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label28, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label25, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label26, 0, 5)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(23, 33)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(463, 243)
        Me.TableLayoutPanel1.TabIndex = 10
        '
        'Button5
        '
        Me.Button5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button5.Location = New System.Drawing.Point(341, 33)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(119, 24)
        Me.Button5.TabIndex = 13
        Me.Button5.Text = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button4.Location = New System.Drawing.Point(341, 3)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(119, 24)
        Me.Button4.TabIndex = 12
        Me.Button4.Text = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'ProgressBar_MySQL
        '
        Me.ProgressBar_MySQL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProgressBar_MySQL.Location = New System.Drawing.Point(172, 3)
        Me.ProgressBar_MySQL.Maximum = 1000
        Me.ProgressBar_MySQL.Name = "ProgressBar_MySQL"
        Me.ProgressBar_MySQL.Size = New System.Drawing.Size(163, 24)
        Me.ProgressBar_MySQL.TabIndex = 11
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label29.Location = New System.Drawing.Point(171, 152)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(165, 26)
        Me.Label29.TabIndex = 10
        Me.Label29.Text = "Label29"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label28.Location = New System.Drawing.Point(171, 122)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(165, 26)
        Me.Label28.TabIndex = 10
        Me.Label28.Text = "Label28"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.Location = New System.Drawing.Point(2, 122)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(165, 26)
        Me.Label25.TabIndex = 10
        Me.Label25.Text = "Label25"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Location = New System.Drawing.Point(171, 212)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(165, 29)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Label10"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Location = New System.Drawing.Point(171, 182)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(165, 26)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Label8"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Location = New System.Drawing.Point(2, 2)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(165, 26)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "Label12"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Location = New System.Drawing.Point(2, 212)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(165, 29)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Label9"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(2, 182)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(165, 26)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Label7"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Location = New System.Drawing.Point(2, 92)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(165, 26)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Label5"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(2, 62)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(165, 26)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Label3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(2, 32)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(165, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label6.Location = New System.Drawing.Point(171, 92)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(165, 26)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Label6"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Location = New System.Drawing.Point(171, 62)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(165, 26)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Label4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(171, 32)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(165, 26)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Label2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Location = New System.Drawing.Point(2, 152)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(165, 26)
        Me.Label26.TabIndex = 11
        Me.Label26.Text = "Label26"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Red
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(0, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(74, 19)
        Me.Label22.TabIndex = 10
        Me.Label22.Text = "PANEL2"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label22.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.Label23)
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Location = New System.Drawing.Point(298, 279)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(507, 279)
        Me.Panel4.TabIndex = 11
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Red
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(0, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(74, 19)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "PANEL4"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label23.Visible = False
        '
        'Label27
        '
        Me.Label27.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(20, 14)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(59, 17)
        Me.Label27.TabIndex = 9
        Me.Label27.Text = "Label27"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Location = New System.Drawing.Point(351, 245)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(507, 279)
        Me.Panel3.TabIndex = 10
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Red
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(3, 3)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(74, 19)
        Me.Label24.TabIndex = 12
        Me.Label24.Text = "PANEL3"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label24.Visible = False
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(379, 165)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 17)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "Label17"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(379, 60)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 17)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "Label16"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(379, 32)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(121, 28)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Label13"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(379, 240)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(121, 28)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "Label14"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(379, 137)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(121, 28)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "Label15"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(21, 7)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(59, 17)
        Me.Label18.TabIndex = 9
        Me.Label18.Text = "Label18"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Location = New System.Drawing.Point(24, 32)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(347, 98)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "Label19"
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(24, 137)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(347, 98)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Label20"
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Location = New System.Drawing.Point(24, 240)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(347, 28)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "Label21"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(507, 30)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Label11"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TextBox2)
        Me.Panel1.Controls.Add(Me.RichTextBox1)
        Me.Panel1.Controls.Add(Me.ListBox_SerCmd)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1022, 349)
        Me.Panel1.TabIndex = 9
        Me.Panel1.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox2.BackColor = System.Drawing.Color.Red
        Me.TextBox2.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(332, 82)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(549, 35)
        Me.TextBox2.TabIndex = 5
        Me.TextBox2.Text = ""
        Me.TextBox2.Visible = False
        Me.TextBox2.WordWrap = False
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(195, 47)
        Me.RichTextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(825, 295)
        Me.RichTextBox1.TabIndex = 9
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.WordWrap = False
        '
        'ListBox_SerCmd
        '
        Me.ListBox_SerCmd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListBox_SerCmd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox_SerCmd.FormattingEnabled = True
        Me.ListBox_SerCmd.ItemHeight = 16
        Me.ListBox_SerCmd.Location = New System.Drawing.Point(5, 47)
        Me.ListBox_SerCmd.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox_SerCmd.Name = "ListBox_SerCmd"
        Me.ListBox_SerCmd.Size = New System.Drawing.Size(181, 16)
        Me.ListBox_SerCmd.TabIndex = 8
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(918, 7)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 28)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "CLR"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(5, 7)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 28)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "INVIO"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Location = New System.Drawing.Point(113, 10)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(797, 23)
        Me.TextBox1.TabIndex = 3
        '
        'SplitContainer3
        '
        Me.SplitContainer3.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 85)
        Me.SplitContainer3.Margin = New System.Windows.Forms.Padding(4)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.SplitContainer1)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer3.Size = New System.Drawing.Size(1538, 583)
        Me.SplitContainer3.SplitterDistance = 227
        Me.SplitContainer3.SplitterWidth = 5
        Me.SplitContainer3.TabIndex = 40
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.StatusStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSSL_filePath})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 668)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1538, 24)
        Me.StatusStrip1.TabIndex = 12
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TSSL_filePath
        '
        Me.TSSL_filePath.BackColor = System.Drawing.Color.Transparent
        Me.TSSL_filePath.Name = "TSSL_filePath"
        Me.TSSL_filePath.Size = New System.Drawing.Size(88, 19)
        Me.TSSL_filePath.Text = "TSSL_filePath"
        '
        'MDIParent1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1538, 720)
        Me.Controls.Add(Me.SplitContainer3)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.StatusStrip)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "MDIParent1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "MDIParent1"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
