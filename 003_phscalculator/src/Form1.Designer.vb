Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.N_mass = New System.Windows.Forms.NumericUpDown()
        Me.N_height = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.N_accl = New System.Windows.Forms.NumericUpDown()
        Me.N_Drink = New System.Windows.Forms.NumericUpDown()
        Me.N_body_work = New System.Windows.Forms.NumericUpDown()
        Me.N_v_walk = New System.Windows.Forms.NumericUpDown()
        Me.N_theta_ww = New System.Windows.Forms.NumericUpDown()
        Me.ReflectivityInput = New System.Windows.Forms.NumericUpDown()
        Me.ExposedSkinAreaInput = New System.Windows.Forms.NumericUpDown()
        Me.MoistureInput = New System.Windows.Forms.NumericUpDown()
        Me.ClothingInsulationInput = New System.Windows.Forms.NumericUpDown()
        Me.MetabolicRateInput = New System.Windows.Forms.NumericUpDown()
        Me.AirVelocityInput = New System.Windows.Forms.NumericUpDown()
        Me.N_Trad = New System.Windows.Forms.NumericUpDown()
        Me.VapourPressureInput = New System.Windows.Forms.NumericUpDown()
        Me.N_Tair = New System.Windows.Forms.NumericUpDown()
        Me.N_post = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.N_duration = New System.Windows.Forms.NumericUpDown()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RelativeHumidityInput = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.N_walking = New System.Windows.Forms.NumericUpDown()
        Me.N_walk_direction = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.N_phase = New System.Windows.Forms.NumericUpDown()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ZedGraphControl1 = New ZedGraph.ZedGraphControl()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label_dlimloss95 = New System.Windows.Forms.Label()
        Me.Label_text_dlim95 = New System.Windows.Forms.Label()
        Me.Label_dlimloss50 = New System.Windows.Forms.Label()
        Me.Label_text_dlim50 = New System.Windows.Forms.Label()
        Me.Label_dlimtre = New System.Windows.Forms.Label()
        Me.Label_text_dlimtre = New System.Windows.Forms.Label()
        Me.Label_waterloss = New System.Windows.Forms.Label()
        Me.Label_text_waterloss = New System.Windows.Forms.Label()
        Me.Label_text_finaltre = New System.Windows.Forms.Label()
        Me.Label_finaltre = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ZedGraphControl3 = New ZedGraph.ZedGraphControl()
        Me.ZedGraphControl2 = New ZedGraph.ZedGraphControl()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn03 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn04 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn05 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn06 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn07 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn08 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn09 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        CType(Me.N_mass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N_height, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N_accl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N_Drink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N_body_work, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N_v_walk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N_theta_ww, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReflectivityInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExposedSkinAreaInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MoistureInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClothingInsulationInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MetabolicRateInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AirVelocityInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N_Trad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VapourPressureInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N_Tair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N_post, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N_duration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.RelativeHumidityInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N_walking, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N_walk_direction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N_phase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'N_mass
        '
        Me.N_mass.Dock = System.Windows.Forms.DockStyle.Fill
        Me.N_mass.Location = New System.Drawing.Point(80, 237)
        Me.N_mass.Margin = New System.Windows.Forms.Padding(2)
        Me.N_mass.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.N_mass.Name = "N_mass"
        Me.N_mass.Size = New System.Drawing.Size(53, 20)
        Me.N_mass.TabIndex = 17
        Me.N_mass.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.N_mass.Value = New Decimal(New Integer() {75, 0, 0, 0})
        '
        'N_height
        '
        Me.N_height.DecimalPlaces = 1
        Me.N_height.Dock = System.Windows.Forms.DockStyle.Fill
        Me.N_height.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N_height.Location = New System.Drawing.Point(80, 211)
        Me.N_height.Margin = New System.Windows.Forms.Padding(2)
        Me.N_height.Maximum = New Decimal(New Integer() {24, 0, 0, 65536})
        Me.N_height.Minimum = New Decimal(New Integer() {15, 0, 0, 65536})
        Me.N_height.Name = "N_height"
        Me.N_height.Size = New System.Drawing.Size(53, 20)
        Me.N_height.TabIndex = 16
        Me.N_height.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.N_height.Value = New Decimal(New Integer() {18, 0, 0, 65536})
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(4, 163)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(28, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Accl"
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(4, 189)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Drink"
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(4, 241)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Mass"
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(4, 215)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Height"
        '
        'N_accl
        '
        Me.N_accl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.N_accl.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.N_accl.Location = New System.Drawing.Point(80, 159)
        Me.N_accl.Margin = New System.Windows.Forms.Padding(2)
        Me.N_accl.Name = "N_accl"
        Me.N_accl.Size = New System.Drawing.Size(53, 20)
        Me.N_accl.TabIndex = 14
        Me.N_accl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.N_accl.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'N_Drink
        '
        Me.N_Drink.Dock = System.Windows.Forms.DockStyle.Fill
        Me.N_Drink.Location = New System.Drawing.Point(80, 185)
        Me.N_Drink.Margin = New System.Windows.Forms.Padding(2)
        Me.N_Drink.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N_Drink.Name = "N_Drink"
        Me.N_Drink.Size = New System.Drawing.Size(53, 20)
        Me.N_Drink.TabIndex = 15
        Me.N_Drink.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.N_Drink.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'N_body_work
        '
        Me.N_body_work.Dock = System.Windows.Forms.DockStyle.Fill
        Me.N_body_work.Location = New System.Drawing.Point(80, 471)
        Me.N_body_work.Margin = New System.Windows.Forms.Padding(2)
        Me.N_body_work.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.N_body_work.Name = "N_body_work"
        Me.N_body_work.Size = New System.Drawing.Size(53, 20)
        Me.N_body_work.TabIndex = 36
        Me.N_body_work.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'N_v_walk
        '
        Me.N_v_walk.DecimalPlaces = 1
        Me.N_v_walk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.N_v_walk.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N_v_walk.Location = New System.Drawing.Point(80, 445)
        Me.N_v_walk.Margin = New System.Windows.Forms.Padding(2)
        Me.N_v_walk.Maximum = New Decimal(New Integer() {12, 0, 0, 65536})
        Me.N_v_walk.Name = "N_v_walk"
        Me.N_v_walk.Size = New System.Drawing.Size(53, 20)
        Me.N_v_walk.TabIndex = 35
        Me.N_v_walk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'N_theta_ww
        '
        Me.N_theta_ww.Dock = System.Windows.Forms.DockStyle.Fill
        Me.N_theta_ww.Location = New System.Drawing.Point(80, 419)
        Me.N_theta_ww.Margin = New System.Windows.Forms.Padding(2)
        Me.N_theta_ww.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.N_theta_ww.Name = "N_theta_ww"
        Me.N_theta_ww.Size = New System.Drawing.Size(53, 20)
        Me.N_theta_ww.TabIndex = 34
        Me.N_theta_ww.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReflectivityInput
        '
        Me.ReflectivityInput.DecimalPlaces = 2
        Me.ReflectivityInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReflectivityInput.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ReflectivityInput.Location = New System.Drawing.Point(80, 393)
        Me.ReflectivityInput.Margin = New System.Windows.Forms.Padding(2)
        Me.ReflectivityInput.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ReflectivityInput.Name = "ReflectivityInput"
        Me.ReflectivityInput.Size = New System.Drawing.Size(53, 20)
        Me.ReflectivityInput.TabIndex = 33
        Me.ReflectivityInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ReflectivityInput.Value = New Decimal(New Integer() {97, 0, 0, 131072})
        '
        'ExposedSkinAreaInput
        '
        Me.ExposedSkinAreaInput.DecimalPlaces = 2
        Me.ExposedSkinAreaInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExposedSkinAreaInput.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ExposedSkinAreaInput.Location = New System.Drawing.Point(80, 367)
        Me.ExposedSkinAreaInput.Margin = New System.Windows.Forms.Padding(2)
        Me.ExposedSkinAreaInput.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ExposedSkinAreaInput.Name = "ExposedSkinAreaInput"
        Me.ExposedSkinAreaInput.Size = New System.Drawing.Size(53, 20)
        Me.ExposedSkinAreaInput.TabIndex = 32
        Me.ExposedSkinAreaInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ExposedSkinAreaInput.Value = New Decimal(New Integer() {54, 0, 0, 131072})
        '
        'MoistureInput
        '
        Me.MoistureInput.DecimalPlaces = 2
        Me.MoistureInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MoistureInput.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.MoistureInput.Location = New System.Drawing.Point(80, 341)
        Me.MoistureInput.Margin = New System.Windows.Forms.Padding(2)
        Me.MoistureInput.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.MoistureInput.Name = "MoistureInput"
        Me.MoistureInput.Size = New System.Drawing.Size(53, 20)
        Me.MoistureInput.TabIndex = 31
        Me.MoistureInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.MoistureInput.Value = New Decimal(New Integer() {38, 0, 0, 131072})
        '
        'ClothingInsulationInput
        '
        Me.ClothingInsulationInput.DecimalPlaces = 1
        Me.ClothingInsulationInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClothingInsulationInput.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ClothingInsulationInput.Location = New System.Drawing.Point(80, 289)
        Me.ClothingInsulationInput.Margin = New System.Windows.Forms.Padding(2)
        Me.ClothingInsulationInput.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ClothingInsulationInput.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ClothingInsulationInput.Name = "ClothingInsulationInput"
        Me.ClothingInsulationInput.Size = New System.Drawing.Size(53, 20)
        Me.ClothingInsulationInput.TabIndex = 30
        Me.ClothingInsulationInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ClothingInsulationInput.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'MetabolicRateInput
        '
        Me.MetabolicRateInput.DecimalPlaces = 3
        Me.MetabolicRateInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MetabolicRateInput.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.MetabolicRateInput.Location = New System.Drawing.Point(80, 263)
        Me.MetabolicRateInput.Margin = New System.Windows.Forms.Padding(2)
        Me.MetabolicRateInput.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.MetabolicRateInput.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.MetabolicRateInput.Name = "MetabolicRateInput"
        Me.MetabolicRateInput.Size = New System.Drawing.Size(53, 20)
        Me.MetabolicRateInput.TabIndex = 29
        Me.MetabolicRateInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.MetabolicRateInput.Value = New Decimal(New Integer() {150, 0, 0, 0})
        '
        'AirVelocityInput
        '
        Me.AirVelocityInput.DecimalPlaces = 2
        Me.AirVelocityInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AirVelocityInput.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.AirVelocityInput.Location = New System.Drawing.Point(80, 81)
        Me.AirVelocityInput.Margin = New System.Windows.Forms.Padding(2)
        Me.AirVelocityInput.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.AirVelocityInput.Name = "AirVelocityInput"
        Me.AirVelocityInput.Size = New System.Drawing.Size(53, 20)
        Me.AirVelocityInput.TabIndex = 28
        Me.AirVelocityInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AirVelocityInput.Value = New Decimal(New Integer() {3, 0, 0, 65536})
        '
        'N_Trad
        '
        Me.N_Trad.DecimalPlaces = 2
        Me.N_Trad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.N_Trad.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.N_Trad.Location = New System.Drawing.Point(80, 55)
        Me.N_Trad.Margin = New System.Windows.Forms.Padding(2)
        Me.N_Trad.Maximum = New Decimal(New Integer() {110, 0, 0, 0})
        Me.N_Trad.Minimum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.N_Trad.Name = "N_Trad"
        Me.N_Trad.Size = New System.Drawing.Size(53, 20)
        Me.N_Trad.TabIndex = 27
        Me.N_Trad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.N_Trad.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'VapourPressureInput
        '
        Me.VapourPressureInput.DecimalPlaces = 3
        Me.VapourPressureInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VapourPressureInput.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.VapourPressureInput.Location = New System.Drawing.Point(80, 133)
        Me.VapourPressureInput.Margin = New System.Windows.Forms.Padding(2)
        Me.VapourPressureInput.Maximum = New Decimal(New Integer() {45, 0, 0, 65536})
        Me.VapourPressureInput.Name = "VapourPressureInput"
        Me.VapourPressureInput.Size = New System.Drawing.Size(53, 20)
        Me.VapourPressureInput.TabIndex = 26
        Me.VapourPressureInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VapourPressureInput.Value = New Decimal(New Integer() {25, 0, 0, 65536})
        '
        'N_Tair
        '
        Me.N_Tair.DecimalPlaces = 2
        Me.N_Tair.Dock = System.Windows.Forms.DockStyle.Fill
        Me.N_Tair.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.N_Tair.Location = New System.Drawing.Point(80, 29)
        Me.N_Tair.Margin = New System.Windows.Forms.Padding(2)
        Me.N_Tair.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.N_Tair.Minimum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.N_Tair.Name = "N_Tair"
        Me.N_Tair.Size = New System.Drawing.Size(53, 20)
        Me.N_Tair.TabIndex = 25
        Me.N_Tair.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.N_Tair.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'N_post
        '
        Me.N_post.Dock = System.Windows.Forms.DockStyle.Fill
        Me.N_post.Location = New System.Drawing.Point(80, 315)
        Me.N_post.Margin = New System.Windows.Forms.Padding(2)
        Me.N_post.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.N_post.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N_post.Name = "N_post"
        Me.N_post.Size = New System.Drawing.Size(53, 20)
        Me.N_post.TabIndex = 18
        Me.N_post.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.N_post.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(4, 371)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(20, 13)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "Ap"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(4, 85)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(20, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Va"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 319)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Post"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Ta"
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 59)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Tr"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(4, 137)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Pa"
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(4, 267)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(25, 13)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Met"
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(4, 293)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(18, 13)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Icl"
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(4, 345)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(32, 13)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "Im_st"
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(4, 397)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(16, 13)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "Fr"
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(4, 423)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(57, 13)
        Me.Label20.TabIndex = 10
        Me.Label20.Text = "Theta_ww"
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(4, 449)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(42, 13)
        Me.Label21.TabIndex = 11
        Me.Label21.Text = "V_walk"
        '
        'Label22
        '
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(4, 475)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 13)
        Me.Label22.TabIndex = 12
        Me.Label22.Text = "Body_work"
        '
        'Label26
        '
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(4, 7)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(47, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Duration"
        '
        'N_duration
        '
        Me.N_duration.BackColor = System.Drawing.SystemColors.Window
        Me.N_duration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.N_duration.Location = New System.Drawing.Point(80, 3)
        Me.N_duration.Margin = New System.Windows.Forms.Padding(2)
        Me.N_duration.Maximum = New Decimal(New Integer() {480, 0, 0, 0})
        Me.N_duration.Name = "N_duration"
        Me.N_duration.Size = New System.Drawing.Size(53, 20)
        Me.N_duration.TabIndex = 14
        Me.N_duration.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.N_duration.Value = New Decimal(New Integer() {480, 0, 0, 0})
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7})
        Me.DataGridView1.Location = New System.Drawing.Point(0, 105)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(714, 385)
        Me.DataGridView1.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "Column3"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "Column4"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.HeaderText = "Column5"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.HeaderText = "Column6"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.HeaderText = "Column7"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 57.32484!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 42.67516!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 314.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 3, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.RelativeHumidityInput, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label62, 3, 18)
        Me.TableLayoutPanel2.Controls.Add(Me.Label61, 2, 18)
        Me.TableLayoutPanel2.Controls.Add(Me.Label60, 3, 17)
        Me.TableLayoutPanel2.Controls.Add(Me.Label59, 2, 17)
        Me.TableLayoutPanel2.Controls.Add(Me.Label58, 3, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.Label57, 2, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.Label56, 3, 15)
        Me.TableLayoutPanel2.Controls.Add(Me.Label55, 2, 15)
        Me.TableLayoutPanel2.Controls.Add(Me.Label54, 3, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.Label53, 2, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.Label52, 3, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.Label51, 2, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.Label50, 3, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.Label49, 2, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.Label48, 3, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.Label47, 2, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.Label46, 3, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.Label45, 2, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.Label44, 3, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Label43, 2, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Label42, 3, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label41, 2, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label40, 3, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label39, 2, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label38, 3, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label37, 2, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label36, 3, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label35, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label34, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label33, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label32, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label31, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label30, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label27, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label26, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.N_body_work, 1, 18)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.N_duration, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.N_v_walk, 1, 17)
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label16, 0, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.Label13, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.N_theta_ww, 1, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.Label15, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label14, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.ReflectivityInput, 1, 15)
        Me.TableLayoutPanel2.Controls.Add(Me.Label12, 0, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 0, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.Label22, 0, 18)
        Me.TableLayoutPanel2.Controls.Add(Me.ExposedSkinAreaInput, 1, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.MoistureInput, 1, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.Label21, 0, 17)
        Me.TableLayoutPanel2.Controls.Add(Me.Label20, 0, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.N_post, 1, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.Label17, 0, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.Label19, 0, 15)
        Me.TableLayoutPanel2.Controls.Add(Me.Label18, 0, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.ClothingInsulationInput, 1, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.MetabolicRateInput, 1, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.N_mass, 1, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.N_height, 1, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.N_Drink, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.N_accl, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.VapourPressureInput, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.AirVelocityInput, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.N_Trad, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.N_Tair, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label28, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label29, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label24, 0, 19)
        Me.TableLayoutPanel2.Controls.Add(Me.N_walking, 1, 19)
        Me.TableLayoutPanel2.Controls.Add(Me.N_walk_direction, 1, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.Label25, 0, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.Label65, 3, 19)
        Me.TableLayoutPanel2.Controls.Add(Me.Label66, 3, 20)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 35)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 21
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761904!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761904!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761904!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761904!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761904!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761904!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761904!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761904!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761904!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761904!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761904!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761904!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761904!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761904!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761904!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761904!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761904!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761904!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761904!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761904!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(501, 548)
        Me.TableLayoutPanel2.TabIndex = 37
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(188, 111)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(145, 13)
        Me.Label5.TabIndex = 88
        Me.Label5.Text = "Relative Humidity ( 0 - 100% )"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(139, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 13)
        Me.Label4.TabIndex = 88
        Me.Label4.Text = "%"
        '
        'RelativeHumidityInput
        '
        Me.RelativeHumidityInput.DecimalPlaces = 2
        Me.RelativeHumidityInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RelativeHumidityInput.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.RelativeHumidityInput.Location = New System.Drawing.Point(80, 107)
        Me.RelativeHumidityInput.Margin = New System.Windows.Forms.Padding(2)
        Me.RelativeHumidityInput.Name = "RelativeHumidityInput"
        Me.RelativeHumidityInput.Size = New System.Drawing.Size(53, 20)
        Me.RelativeHumidityInput.TabIndex = 89
        Me.RelativeHumidityInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RelativeHumidityInput.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 111)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 13)
        Me.Label3.TabIndex = 88
        Me.Label3.Text = "RH"
        '
        'Label62
        '
        Me.Label62.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(188, 475)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(172, 13)
        Me.Label62.TabIndex = 71
        Me.Label62.Text = "Mechanical power ( 0 - 200 W/m² )"
        '
        'Label61
        '
        Me.Label61.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(139, 475)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(34, 13)
        Me.Label61.TabIndex = 70
        Me.Label61.Text = "W/m²"
        '
        'Label60
        '
        Me.Label60.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(188, 449)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(144, 13)
        Me.Label60.TabIndex = 69
        Me.Label60.Text = "Walking speed ( 0 - 1.2 m/s )"
        '
        'Label59
        '
        Me.Label59.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(139, 449)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(25, 13)
        Me.Label59.TabIndex = 68
        Me.Label59.Text = "m/s"
        '
        'Label58
        '
        Me.Label58.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(188, 423)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(252, 13)
        Me.Label58.TabIndex = 67
        Me.Label58.Text = "Angel betwen wind and walking direction ( 0 - 360° )"
        '
        'Label57
        '
        Me.Label57.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(139, 423)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(11, 13)
        Me.Label57.TabIndex = 66
        Me.Label57.Text = "°"
        '
        'Label56
        '
        Me.Label56.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(188, 397)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(174, 13)
        Me.Label56.TabIndex = 65
        Me.Label56.Text = "Emissivity reflective clothing ( 0 - 1 )"
        '
        'Label55
        '
        Me.Label55.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(139, 397)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(0, 13)
        Me.Label55.TabIndex = 64
        '
        'Label54
        '
        Me.Label54.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(188, 371)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(223, 13)
        Me.Label54.TabIndex = 63
        Me.Label54.Text = "Fraction covered by reflective clothing ( 0 - 1 )"
        '
        'Label53
        '
        Me.Label53.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(139, 371)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(0, 13)
        Me.Label53.TabIndex = 62
        '
        'Label52
        '
        Me.Label52.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(188, 345)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(198, 13)
        Me.Label52.TabIndex = 61
        Me.Label52.Text = "Static moisture permeability index ( 0 - 1 )"
        '
        'Label51
        '
        Me.Label51.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(139, 345)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(0, 13)
        Me.Label51.TabIndex = 60
        '
        'Label50
        '
        Me.Label50.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(188, 319)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(252, 13)
        Me.Label50.TabIndex = 59
        Me.Label50.Text = "posture 1= sitting, 2= standing, 3= crouching ( 1 - 3 )"
        '
        'Label49
        '
        Me.Label49.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(139, 319)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(0, 13)
        Me.Label49.TabIndex = 58
        '
        'Label48
        '
        Me.Label48.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(188, 293)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(199, 13)
        Me.Label48.TabIndex = 57
        Me.Label48.Text = "Cloth static thermal insulatio ( 0.1 - 1 clo )"
        '
        'Label47
        '
        Me.Label47.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(139, 293)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(21, 13)
        Me.Label47.TabIndex = 56
        Me.Label47.Text = "clo"
        '
        'Label46
        '
        Me.Label46.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(188, 267)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(225, 13)
        Me.Label46.TabIndex = 55
        Me.Label46.Text = "Metabolic energy production ( 50 - 500 W/m² )"
        '
        'Label45
        '
        Me.Label45.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(139, 267)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(34, 13)
        Me.Label45.TabIndex = 38
        Me.Label45.Text = "W/m²"
        '
        'Label44
        '
        Me.Label44.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(188, 241)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(121, 13)
        Me.Label44.TabIndex = 54
        Me.Label44.Text = "Body mass ( 0 - 120 kg )"
        '
        'Label43
        '
        Me.Label43.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(139, 241)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(19, 13)
        Me.Label43.TabIndex = 53
        Me.Label43.Text = "kg"
        '
        'Label42
        '
        Me.Label42.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(188, 215)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(128, 13)
        Me.Label42.TabIndex = 52
        Me.Label42.Text = "Body height ( 1.5 - 2.4 m )"
        '
        'Label41
        '
        Me.Label41.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(139, 215)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(15, 13)
        Me.Label41.TabIndex = 51
        Me.Label41.Text = "m"
        '
        'Label40
        '
        Me.Label40.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(188, 189)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(150, 13)
        Me.Label40.TabIndex = 50
        Me.Label40.Text = "May drink 0=freely or 1 ( 0 - 1 )"
        '
        'Label39
        '
        Me.Label39.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(139, 189)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(0, 13)
        Me.Label39.TabIndex = 49
        '
        'Label38
        '
        Me.Label38.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(188, 163)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(204, 13)
        Me.Label38.TabIndex = 48
        Me.Label38.Text = "Acclimatised subject 0 or 100 ( 0 - 100 % )"
        '
        'Label37
        '
        Me.Label37.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(139, 163)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(15, 13)
        Me.Label37.TabIndex = 47
        Me.Label37.Text = "%"
        '
        'Label36
        '
        Me.Label36.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(188, 137)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(211, 13)
        Me.Label36.TabIndex = 46
        Me.Label36.Text = "Partial water vapour pressure ( 0 - 4.5 kPa )"
        '
        'Label35
        '
        Me.Label35.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(139, 137)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(26, 13)
        Me.Label35.TabIndex = 45
        Me.Label35.Text = "kPa"
        '
        'Label34
        '
        Me.Label34.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(188, 85)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(115, 13)
        Me.Label34.TabIndex = 44
        Me.Label34.Text = "Air velocity ( 0 - 3 m/s )"
        '
        'Label33
        '
        Me.Label33.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(139, 85)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(25, 13)
        Me.Label33.TabIndex = 43
        Me.Label33.Text = "m/s"
        '
        'Label32
        '
        Me.Label32.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(188, 59)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(171, 13)
        Me.Label32.TabIndex = 42
        Me.Label32.Text = "Radiant temperature ( 15 - 110 °C )"
        '
        'Label31
        '
        Me.Label31.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(139, 59)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(18, 13)
        Me.Label31.TabIndex = 41
        Me.Label31.Text = "°C"
        '
        'Label30
        '
        Me.Label30.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(188, 33)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(140, 13)
        Me.Label30.TabIndex = 40
        Me.Label30.Text = "Air temperature ( 15 - 50 °C )"
        '
        'Label27
        '
        Me.Label27.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(139, 7)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(23, 13)
        Me.Label27.TabIndex = 37
        Me.Label27.Text = "min"
        '
        'Label28
        '
        Me.Label28.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(188, 7)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(144, 13)
        Me.Label28.TabIndex = 38
        Me.Label28.Text = "pahse duration ( 0 - 480 min )"
        '
        'Label29
        '
        Me.Label29.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(139, 33)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(18, 13)
        Me.Label29.TabIndex = 39
        Me.Label29.Text = "°C"
        '
        'Label24
        '
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(4, 501)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(46, 13)
        Me.Label24.TabIndex = 88
        Me.Label24.Text = "Walking"
        '
        'N_walking
        '
        Me.N_walking.Dock = System.Windows.Forms.DockStyle.Fill
        Me.N_walking.Location = New System.Drawing.Point(80, 497)
        Me.N_walking.Margin = New System.Windows.Forms.Padding(2)
        Me.N_walking.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N_walking.Name = "N_walking"
        Me.N_walking.Size = New System.Drawing.Size(53, 20)
        Me.N_walking.TabIndex = 91
        Me.N_walking.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.N_walking.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'N_walk_direction
        '
        Me.N_walk_direction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.N_walk_direction.Location = New System.Drawing.Point(80, 523)
        Me.N_walk_direction.Margin = New System.Windows.Forms.Padding(2)
        Me.N_walk_direction.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N_walk_direction.Name = "N_walk_direction"
        Me.N_walk_direction.Size = New System.Drawing.Size(53, 20)
        Me.N_walk_direction.TabIndex = 92
        Me.N_walk_direction.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.N_walk_direction.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(4, 521)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(66, 26)
        Me.Label25.TabIndex = 88
        Me.Label25.Text = "Walk_direction"
        '
        'Label65
        '
        Me.Label65.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(188, 501)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(176, 13)
        Me.Label65.TabIndex = 94
        Me.Label65.Text = "Is the person walking? (1 = walking)"
        '
        'Label66
        '
        Me.Label66.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(188, 527)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(237, 13)
        Me.Label66.TabIndex = 95
        Me.Label66.Text = "Is there a defined direction of walk? (1 = defined)"
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(351, 3)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(68, 26)
        Me.Label63.TabIndex = 16
        Me.Label63.Text = "Phase"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'N_phase
        '
        Me.N_phase.BackColor = System.Drawing.SystemColors.Window
        Me.N_phase.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.N_phase.Location = New System.Drawing.Point(425, 3)
        Me.N_phase.Maximum = New Decimal(New Integer() {480, 0, 0, 0})
        Me.N_phase.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N_phase.Name = "N_phase"
        Me.N_phase.Size = New System.Drawing.Size(79, 26)
        Me.N_phase.TabIndex = 17
        Me.N_phase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.N_phase.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2, Me.ToolStripButton1, Me.ToolStripButton3, Me.ToolStripButton5, Me.ToolStripButton8, Me.ToolStripLabel1, Me.ToolStripButton6, Me.ToolStripButton4, Me.ToolStripButton7})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1675, 57)
        Me.ToolStrip1.TabIndex = 81
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ZedGraphControl1
        '
        Me.ZedGraphControl1.BackColor = System.Drawing.Color.White
        Me.ZedGraphControl1.EditButtons = System.Windows.Forms.MouseButtons.Left
        Me.ZedGraphControl1.ForeColor = System.Drawing.Color.Black
        Me.ZedGraphControl1.IsShowPointValues = True
        Me.ZedGraphControl1.Location = New System.Drawing.Point(0, 206)
        Me.ZedGraphControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.ZedGraphControl1.Name = "ZedGraphControl1"
        Me.ZedGraphControl1.PanModifierKeys = System.Windows.Forms.Keys.Shift
        Me.ZedGraphControl1.ScrollGrace = 0R
        Me.ZedGraphControl1.ScrollMaxX = 0R
        Me.ZedGraphControl1.ScrollMaxY = 0R
        Me.ZedGraphControl1.ScrollMaxY2 = 0R
        Me.ZedGraphControl1.ScrollMinX = 0R
        Me.ZedGraphControl1.ScrollMinY = 0R
        Me.ZedGraphControl1.ScrollMinY2 = 0R
        Me.ZedGraphControl1.Size = New System.Drawing.Size(714, 284)
        Me.ZedGraphControl1.TabIndex = 82
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 57)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.AutoScroll = True
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TableLayoutPanel4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label63)
        Me.SplitContainer1.Panel1.Controls.Add(Me.N_phase)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TableLayoutPanel2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.ZedGraphControl3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ZedGraphControl2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ZedGraphControl1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridView2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridView1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel3)
        Me.SplitContainer1.Size = New System.Drawing.Size(1675, 766)
        Me.SplitContainer1.SplitterDistance = 511
        Me.SplitContainer1.TabIndex = 83
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(3, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(128, 30)
        Me.Button2.TabIndex = 87
        Me.Button2.Text = "LOAD PHASE"
        Me.ToolTip2.SetToolTip(Me.Button2, "You can load data from a file for these phase")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 36.12774!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 63.87226!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label_dlimloss95, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Label_text_dlim95, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Label_dlimloss50, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label_text_dlim50, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label_dlimtre, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label_text_dlimtre, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label_waterloss, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label_text_waterloss, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label_text_finaltre, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label_finaltre, 1, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 618)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 5
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(501, 141)
        Me.TableLayoutPanel4.TabIndex = 85
        '
        'Label_dlimloss95
        '
        Me.Label_dlimloss95.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label_dlimloss95.AutoSize = True
        Me.Label_dlimloss95.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label_dlimloss95.Location = New System.Drawing.Point(332, 118)
        Me.Label_dlimloss95.Name = "Label_dlimloss95"
        Me.Label_dlimloss95.Size = New System.Drawing.Size(16, 17)
        Me.Label_dlimloss95.TabIndex = 96
        Me.Label_dlimloss95.Text = "0"
        Me.Label_dlimloss95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_text_dlim95
        '
        Me.Label_text_dlim95.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label_text_dlim95.AutoSize = True
        Me.Label_text_dlim95.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label_text_dlim95.Location = New System.Drawing.Point(4, 118)
        Me.Label_text_dlim95.Name = "Label_text_dlim95"
        Me.Label_text_dlim95.Size = New System.Drawing.Size(112, 17)
        Me.Label_text_dlim95.TabIndex = 95
        Me.Label_text_dlim95.Text = "Dlimloss95 (min)"
        Me.Label_text_dlim95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_dlimloss50
        '
        Me.Label_dlimloss50.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label_dlimloss50.AutoSize = True
        Me.Label_dlimloss50.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label_dlimloss50.Location = New System.Drawing.Point(332, 90)
        Me.Label_dlimloss50.Name = "Label_dlimloss50"
        Me.Label_dlimloss50.Size = New System.Drawing.Size(16, 17)
        Me.Label_dlimloss50.TabIndex = 94
        Me.Label_dlimloss50.Text = "0"
        Me.Label_dlimloss50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_text_dlim50
        '
        Me.Label_text_dlim50.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label_text_dlim50.AutoSize = True
        Me.Label_text_dlim50.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label_text_dlim50.Location = New System.Drawing.Point(4, 90)
        Me.Label_text_dlim50.Name = "Label_text_dlim50"
        Me.Label_text_dlim50.Size = New System.Drawing.Size(112, 17)
        Me.Label_text_dlim50.TabIndex = 93
        Me.Label_text_dlim50.Text = "Dlimloss50 (min)"
        Me.Label_text_dlim50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_dlimtre
        '
        Me.Label_dlimtre.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label_dlimtre.AutoSize = True
        Me.Label_dlimtre.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label_dlimtre.Location = New System.Drawing.Point(332, 62)
        Me.Label_dlimtre.Name = "Label_dlimtre"
        Me.Label_dlimtre.Size = New System.Drawing.Size(16, 17)
        Me.Label_dlimtre.TabIndex = 92
        Me.Label_dlimtre.Text = "0"
        Me.Label_dlimtre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_text_dlimtre
        '
        Me.Label_text_dlimtre.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label_text_dlimtre.AutoSize = True
        Me.Label_text_dlimtre.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label_text_dlimtre.Location = New System.Drawing.Point(4, 62)
        Me.Label_text_dlimtre.Name = "Label_text_dlimtre"
        Me.Label_text_dlimtre.Size = New System.Drawing.Size(92, 17)
        Me.Label_text_dlimtre.TabIndex = 91
        Me.Label_text_dlimtre.Text = "Dlim tre (min)"
        Me.Label_text_dlimtre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_waterloss
        '
        Me.Label_waterloss.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label_waterloss.AutoSize = True
        Me.Label_waterloss.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label_waterloss.Location = New System.Drawing.Point(332, 34)
        Me.Label_waterloss.Name = "Label_waterloss"
        Me.Label_waterloss.Size = New System.Drawing.Size(16, 17)
        Me.Label_waterloss.TabIndex = 90
        Me.Label_waterloss.Text = "0"
        Me.Label_waterloss.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_text_waterloss
        '
        Me.Label_text_waterloss.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label_text_waterloss.AutoSize = True
        Me.Label_text_waterloss.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label_text_waterloss.Location = New System.Drawing.Point(4, 34)
        Me.Label_text_waterloss.Name = "Label_text_waterloss"
        Me.Label_text_waterloss.Size = New System.Drawing.Size(97, 17)
        Me.Label_text_waterloss.TabIndex = 89
        Me.Label_text_waterloss.Text = "Water loss (g)"
        Me.Label_text_waterloss.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_text_finaltre
        '
        Me.Label_text_finaltre.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label_text_finaltre.AutoSize = True
        Me.Label_text_finaltre.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label_text_finaltre.Location = New System.Drawing.Point(4, 6)
        Me.Label_text_finaltre.Name = "Label_text_finaltre"
        Me.Label_text_finaltre.Size = New System.Drawing.Size(88, 17)
        Me.Label_text_finaltre.TabIndex = 87
        Me.Label_text_finaltre.Text = "Final tre (°C)"
        Me.Label_text_finaltre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_finaltre
        '
        Me.Label_finaltre.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label_finaltre.AutoSize = True
        Me.Label_finaltre.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label_finaltre.Location = New System.Drawing.Point(332, 6)
        Me.Label_finaltre.Name = "Label_finaltre"
        Me.Label_finaltre.Size = New System.Drawing.Size(16, 17)
        Me.Label_finaltre.TabIndex = 88
        Me.Label_finaltre.Text = "0"
        Me.Label_finaltre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(3, 590)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(501, 25)
        Me.Label2.TabIndex = 86
        Me.Label2.Text = "Results:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ZedGraphControl3
        '
        Me.ZedGraphControl3.BackColor = System.Drawing.Color.White
        Me.ZedGraphControl3.EditButtons = System.Windows.Forms.MouseButtons.Left
        Me.ZedGraphControl3.ForeColor = System.Drawing.Color.Black
        Me.ZedGraphControl3.IsShowPointValues = True
        Me.ZedGraphControl3.Location = New System.Drawing.Point(68, 272)
        Me.ZedGraphControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.ZedGraphControl3.Name = "ZedGraphControl3"
        Me.ZedGraphControl3.PanModifierKeys = System.Windows.Forms.Keys.Shift
        Me.ZedGraphControl3.ScrollGrace = 0R
        Me.ZedGraphControl3.ScrollMaxX = 0R
        Me.ZedGraphControl3.ScrollMaxY = 0R
        Me.ZedGraphControl3.ScrollMaxY2 = 0R
        Me.ZedGraphControl3.ScrollMinX = 0R
        Me.ZedGraphControl3.ScrollMinY = 0R
        Me.ZedGraphControl3.ScrollMinY2 = 0R
        Me.ZedGraphControl3.Size = New System.Drawing.Size(714, 182)
        Me.ZedGraphControl3.TabIndex = 86
        '
        'ZedGraphControl2
        '
        Me.ZedGraphControl2.BackColor = System.Drawing.Color.White
        Me.ZedGraphControl2.EditButtons = System.Windows.Forms.MouseButtons.Left
        Me.ZedGraphControl2.ForeColor = System.Drawing.Color.Black
        Me.ZedGraphControl2.IsShowPointValues = True
        Me.ZedGraphControl2.Location = New System.Drawing.Point(0, 238)
        Me.ZedGraphControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.ZedGraphControl2.Name = "ZedGraphControl2"
        Me.ZedGraphControl2.PanModifierKeys = System.Windows.Forms.Keys.Shift
        Me.ZedGraphControl2.ScrollGrace = 0R
        Me.ZedGraphControl2.ScrollMaxX = 0R
        Me.ZedGraphControl2.ScrollMaxY = 0R
        Me.ZedGraphControl2.ScrollMaxY2 = 0R
        Me.ZedGraphControl2.ScrollMinX = 0R
        Me.ZedGraphControl2.ScrollMinY = 0R
        Me.ZedGraphControl2.ScrollMinY2 = 0R
        Me.ZedGraphControl2.Size = New System.Drawing.Size(714, 233)
        Me.ZedGraphControl2.TabIndex = 85
        '
        'DataGridView2
        '
        Me.DataGridView2.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn01, Me.DataGridViewTextBoxColumn02, Me.DataGridViewTextBoxColumn03, Me.DataGridViewTextBoxColumn04, Me.DataGridViewTextBoxColumn05, Me.DataGridViewTextBoxColumn06, Me.DataGridViewTextBoxColumn07, Me.DataGridViewTextBoxColumn08, Me.DataGridViewTextBoxColumn09, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21})
        Me.DataGridView2.Location = New System.Drawing.Point(0, 153)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.Size = New System.Drawing.Size(801, 337)
        Me.DataGridView2.TabIndex = 83
        '
        'DataGridViewTextBoxColumn01
        '
        Me.DataGridViewTextBoxColumn01.HeaderText = "C01"
        Me.DataGridViewTextBoxColumn01.Name = "DataGridViewTextBoxColumn01"
        Me.DataGridViewTextBoxColumn01.ReadOnly = True
        Me.DataGridViewTextBoxColumn01.Width = 50
        '
        'DataGridViewTextBoxColumn02
        '
        Me.DataGridViewTextBoxColumn02.HeaderText = "C02"
        Me.DataGridViewTextBoxColumn02.Name = "DataGridViewTextBoxColumn02"
        Me.DataGridViewTextBoxColumn02.ReadOnly = True
        Me.DataGridViewTextBoxColumn02.Width = 50
        '
        'DataGridViewTextBoxColumn03
        '
        Me.DataGridViewTextBoxColumn03.HeaderText = "C03"
        Me.DataGridViewTextBoxColumn03.Name = "DataGridViewTextBoxColumn03"
        Me.DataGridViewTextBoxColumn03.ReadOnly = True
        Me.DataGridViewTextBoxColumn03.Width = 50
        '
        'DataGridViewTextBoxColumn04
        '
        Me.DataGridViewTextBoxColumn04.HeaderText = "C04"
        Me.DataGridViewTextBoxColumn04.Name = "DataGridViewTextBoxColumn04"
        Me.DataGridViewTextBoxColumn04.ReadOnly = True
        Me.DataGridViewTextBoxColumn04.Width = 50
        '
        'DataGridViewTextBoxColumn05
        '
        Me.DataGridViewTextBoxColumn05.HeaderText = "C05"
        Me.DataGridViewTextBoxColumn05.Name = "DataGridViewTextBoxColumn05"
        Me.DataGridViewTextBoxColumn05.ReadOnly = True
        Me.DataGridViewTextBoxColumn05.Width = 50
        '
        'DataGridViewTextBoxColumn06
        '
        Me.DataGridViewTextBoxColumn06.HeaderText = "C06"
        Me.DataGridViewTextBoxColumn06.Name = "DataGridViewTextBoxColumn06"
        Me.DataGridViewTextBoxColumn06.ReadOnly = True
        Me.DataGridViewTextBoxColumn06.Width = 50
        '
        'DataGridViewTextBoxColumn07
        '
        Me.DataGridViewTextBoxColumn07.HeaderText = "C07"
        Me.DataGridViewTextBoxColumn07.Name = "DataGridViewTextBoxColumn07"
        Me.DataGridViewTextBoxColumn07.ReadOnly = True
        Me.DataGridViewTextBoxColumn07.Width = 50
        '
        'DataGridViewTextBoxColumn08
        '
        Me.DataGridViewTextBoxColumn08.HeaderText = "C08"
        Me.DataGridViewTextBoxColumn08.Name = "DataGridViewTextBoxColumn08"
        Me.DataGridViewTextBoxColumn08.ReadOnly = True
        Me.DataGridViewTextBoxColumn08.Width = 50
        '
        'DataGridViewTextBoxColumn09
        '
        Me.DataGridViewTextBoxColumn09.HeaderText = "C09"
        Me.DataGridViewTextBoxColumn09.Name = "DataGridViewTextBoxColumn09"
        Me.DataGridViewTextBoxColumn09.ReadOnly = True
        Me.DataGridViewTextBoxColumn09.Width = 50
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "C10"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 50
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "C11"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 50
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "C12"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 50
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "C13"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 50
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "C14"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 50
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "C15"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 50
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "C16"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 50
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "C17"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 50
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "C18"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 50
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "C19"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "C20"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "C21"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 41.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 1115.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Button1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(1156, 35)
        Me.TableLayoutPanel3.TabIndex = 87
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(44, 3)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1109, 29)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 823)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1675, 22)
        Me.StatusStrip1.TabIndex = 84
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Image = My.Resources.Resources.media_play_24
        Me.Button1.Location = New System.Drawing.Point(2, 2)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(37, 31)
        Me.Button1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Button1, "Show next")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.AccessibleName = ""
        Me.ToolStripButton2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ToolStripButton2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButton2.Image = My.Resources.Resources.folder_open_32
        Me.ToolStripButton2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(36, 54)
        Me.ToolStripButton2.Tag = ""
        Me.ToolStripButton2.Text = "Load"
        Me.ToolStripButton2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AccessibleName = ""
        Me.ToolStripButton1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ToolStripButton1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButton1.Image = My.Resources.Resources.floppy_disk_32
        Me.ToolStripButton1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(36, 54)
        Me.ToolStripButton1.Tag = ""
        Me.ToolStripButton1.Text = "Save"
        Me.ToolStripButton1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.AccessibleName = ""
        Me.ToolStripButton3.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ToolStripButton3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButton3.Image = My.Resources.Resources.edit_blue_32
        Me.ToolStripButton3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Padding = New System.Windows.Forms.Padding(100, 0, 0, 0)
        Me.ToolStripButton3.Size = New System.Drawing.Size(155, 54)
        Me.ToolStripButton3.Tag = ""
        Me.ToolStripButton3.Text = "Calculate"
        Me.ToolStripButton3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.AccessibleName = ""
        Me.ToolStripButton5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton5.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ToolStripButton5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButton5.Image = My.Resources.Resources.door_exit_32
        Me.ToolStripButton5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(36, 54)
        Me.ToolStripButton5.Tag = ""
        Me.ToolStripButton5.Text = "Exit"
        Me.ToolStripButton5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.AccessibleName = ""
        Me.ToolStripButton8.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton8.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ToolStripButton8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButton8.Image = My.Resources.Resources.question_32
        Me.ToolStripButton8.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(40, 54)
        Me.ToolStripButton8.Tag = ""
        Me.ToolStripButton8.Text = "About"
        Me.ToolStripButton8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton8.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripLabel1.BackgroundImage = My.Resources.Resources.galdetix_300x57_proporzioni
        Me.ToolStripLabel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStripLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripLabel1.Image = My.Resources.Resources.galdetix_300x57_proporzioni
        Me.ToolStripLabel1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripLabel1.Margin = New System.Windows.Forms.Padding(0, 0, 50, 0)
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(228, 57)
        Me.ToolStripLabel1.Text = "ToolStripLabel1"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.AccessibleName = ""
        Me.ToolStripButton6.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ToolStripButton6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButton6.Image = My.Resources.Resources.window_split_ver_blue_32
        Me.ToolStripButton6.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(73, 54)
        Me.ToolStripButton6.Tag = ""
        Me.ToolStripButton6.Text = "Phase-Graph"
        Me.ToolStripButton6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.AccessibleName = ""
        Me.ToolStripButton4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ToolStripButton4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButton4.Image = My.Resources.Resources.chart_area_32
        Me.ToolStripButton4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(40, 54)
        Me.ToolStripButton4.Tag = ""
        Me.ToolStripButton4.Text = "Graph"
        Me.ToolStripButton4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.AccessibleName = ""
        Me.ToolStripButton7.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ToolStripButton7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButton7.Image = My.Resources.Resources.printer_32
        Me.ToolStripButton7.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(80, 54)
        Me.ToolStripButton7.Tag = ""
        Me.ToolStripButton7.Text = "Create Report"
        Me.ToolStripButton7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton7.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1675, 845)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        CType(Me.N_mass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N_height, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N_accl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N_Drink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N_body_work, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N_v_walk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N_theta_ww, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReflectivityInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExposedSkinAreaInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MoistureInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClothingInsulationInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MetabolicRateInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AirVelocityInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N_Trad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VapourPressureInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N_Tair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N_post, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N_duration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.RelativeHumidityInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N_walking, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N_walk_direction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N_phase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
