Partial Class FormCalcolatriceFreddi
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCalcolatriceFreddi))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.Tp_IREQ = New System.Windows.Forms.TabPage
        Me.LbMin_Rh_IREQ = New System.Windows.Forms.Label
        Me.LbMin_Met_IREQ = New System.Windows.Forms.Label
        Me.LbMin_Clo_IREQ = New System.Windows.Forms.Label
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.LbText_Dlim = New System.Windows.Forms.Label
        Me.LbText_Iclr = New System.Windows.Forms.Label
        Me.LbText_IREQ = New System.Windows.Forms.Label
        Me.LbName_IREQ = New System.Windows.Forms.Label
        Me.LbNeutralVal_IREQ = New System.Windows.Forms.Label
        Me.LbName_Dlim = New System.Windows.Forms.Label
        Me.LbUm_Dlim = New System.Windows.Forms.Label
        Me.LbUm_IREQ = New System.Windows.Forms.Label
        Me.LbUm_Iclr = New System.Windows.Forms.Label
        Me.LbName_Iclr = New System.Windows.Forms.Label
        Me.LbNeutralVal_Dlim = New System.Windows.Forms.Label
        Me.LbMinVal_IREQ = New System.Windows.Forms.Label
        Me.LbNeutralVal_Iclr = New System.Windows.Forms.Label
        Me.LbMin_IREQ_Dlim = New System.Windows.Forms.Label
        Me.LbMinVal_Iclr = New System.Windows.Forms.Label
        Me.LbMinVal_Dlim = New System.Windows.Forms.Label
        Me.LbNeutral_IREQ_Dlim = New System.Windows.Forms.Label
        Me.LbTitle_IREQ = New System.Windows.Forms.Label
        Me.LbMin_Va_IREQ = New System.Windows.Forms.Label
        Me.LbMin_Tmr_IREQ = New System.Windows.Forms.Label
        Me.LbMin_Ta_IREQ = New System.Windows.Forms.Label
        Me.LbMax_Va_IREQ = New System.Windows.Forms.Label
        Me.LbMax_Tmr_IREQ = New System.Windows.Forms.Label
        Me.LbMax_Ta_IREQ = New System.Windows.Forms.Label
        Me.Tb_Va_IREQ = New System.Windows.Forms.TextBox
        Me.Tbar_Va_IREQ = New System.Windows.Forms.TrackBar
        Me.Tb_Tmr_IREQ = New System.Windows.Forms.TextBox
        Me.Tb_Ta_IREQ = New System.Windows.Forms.TextBox
        Me.Tbar_Ta_IREQ = New System.Windows.Forms.TrackBar
        Me.Tbar_Tmr_IREQ = New System.Windows.Forms.TrackBar
        Me.Cb_Rh_IREQ = New System.Windows.Forms.TextBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.LbUm_Rh_IREQ = New System.Windows.Forms.Label
        Me.LbMax_Rh_IREQ = New System.Windows.Forms.Label
        Me.CbUm_Va_IREQ = New System.Windows.Forms.ComboBox
        Me.Lb_Va_IREQ = New System.Windows.Forms.Label
        Me.Tbar_Rh_IREQ = New System.Windows.Forms.TrackBar
        Me.Tb_Met_IREQ = New System.Windows.Forms.TextBox
        Me.Tb_Clo_IREQ = New System.Windows.Forms.TextBox
        Me.LbMax_Met_IREQ = New System.Windows.Forms.Label
        Me.LbMax_Clo_IREQ = New System.Windows.Forms.Label
        Me.Tbar_Clo_IREQ = New System.Windows.Forms.TrackBar
        Me.CbUm_Clo_IREQ = New System.Windows.Forms.ComboBox
        Me.CbUm_Met_IREQ = New System.Windows.Forms.ComboBox
        Me.Tbar_Met_IREQ = New System.Windows.Forms.TrackBar
        Me.CbUm_Ta_IREQ = New System.Windows.Forms.ComboBox
        Me.CbUm_Tmr_IREQ = New System.Windows.Forms.ComboBox
        Me.Lb_Ta_IREQ = New System.Windows.Forms.Label
        Me.Lb_Tmr_IREQ = New System.Windows.Forms.Label
        Me.Lb_Rh_IREQ = New System.Windows.Forms.Label
        Me.Lb_Clo_IREQ = New System.Windows.Forms.Label
        Me.Lb_Met_IREQ = New System.Windows.Forms.Label
        Me.Tp_RT = New System.Windows.Forms.TabPage
        Me.LbMin_Clo_RT = New System.Windows.Forms.Label
        Me.LbMin_Rh_RT = New System.Windows.Forms.Label
        Me.LbMin_Met_RT = New System.Windows.Forms.Label
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.LbText_RT = New System.Windows.Forms.Label
        Me.LbName_RT = New System.Windows.Forms.Label
        Me.LbNeutral_RT = New System.Windows.Forms.Label
        Me.LbVal_RT = New System.Windows.Forms.Label
        Me.LbUm_RT = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.LbTitle_RT = New System.Windows.Forms.Label
        Me.LbMin_Va_RT = New System.Windows.Forms.Label
        Me.LbMin_Tmr_RT = New System.Windows.Forms.Label
        Me.LbMin_Ta_RT = New System.Windows.Forms.Label
        Me.LbMax_Va_RT = New System.Windows.Forms.Label
        Me.LbMax_Tmr_RT = New System.Windows.Forms.Label
        Me.LbMax_Ta_RT = New System.Windows.Forms.Label
        Me.Tb_Va_RT = New System.Windows.Forms.TextBox
        Me.Tbar_Va_RT = New System.Windows.Forms.TrackBar
        Me.Tb_Tmr_RT = New System.Windows.Forms.TextBox
        Me.Tb_Ta_RT = New System.Windows.Forms.TextBox
        Me.Tbar_Ta_RT = New System.Windows.Forms.TrackBar
        Me.Tbar_Tmr_RT = New System.Windows.Forms.TrackBar
        Me.Tb_Rh_RT = New System.Windows.Forms.TextBox
        Me.LbUm_Rh_RT = New System.Windows.Forms.Label
        Me.LbMax_Rh_RT = New System.Windows.Forms.Label
        Me.CbUm_Va_RT = New System.Windows.Forms.ComboBox
        Me.Lb_Va_RT = New System.Windows.Forms.Label
        Me.Tbar_Rh_RT = New System.Windows.Forms.TrackBar
        Me.Tb_Met_RT = New System.Windows.Forms.TextBox
        Me.Tb_Clo_RT = New System.Windows.Forms.TextBox
        Me.LbMax_Met_RT = New System.Windows.Forms.Label
        Me.LbMax_Clo_RT = New System.Windows.Forms.Label
        Me.Tbar_Clo_RT = New System.Windows.Forms.TrackBar
        Me.CbUm_Clo_RT = New System.Windows.Forms.ComboBox
        Me.CbUm_Met_RT = New System.Windows.Forms.ComboBox
        Me.Tbar_Met_RT = New System.Windows.Forms.TrackBar
        Me.CbUm_Ta_RT = New System.Windows.Forms.ComboBox
        Me.CbUm_Tmr_RT = New System.Windows.Forms.ComboBox
        Me.Lb_Ta_RT = New System.Windows.Forms.Label
        Me.Lb_Tmr_RT = New System.Windows.Forms.Label
        Me.Lb_Rh_RT = New System.Windows.Forms.Label
        Me.Lb_Clo_RT = New System.Windows.Forms.Label
        Me.Lb_Met_RT = New System.Windows.Forms.Label
        Me.Tp_twc = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.LbUm_twc = New System.Windows.Forms.Label
        Me.LbVal_twc = New System.Windows.Forms.Label
        Me.LbName_twc = New System.Windows.Forms.Label
        Me.LbText_twc = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.LbTitle_twc = New System.Windows.Forms.Label
        Me.LbMin_Va_twc = New System.Windows.Forms.Label
        Me.LbMin_Ta_twc = New System.Windows.Forms.Label
        Me.LbMax_Va_twc = New System.Windows.Forms.Label
        Me.LbMax_Ta_twc = New System.Windows.Forms.Label
        Me.Tb_Va_twc = New System.Windows.Forms.TextBox
        Me.Tbar_Va_twc = New System.Windows.Forms.TrackBar
        Me.Tb_Ta_twc = New System.Windows.Forms.TextBox
        Me.Tbar_Ta_twc = New System.Windows.Forms.TrackBar
        Me.CbUm_Va_twc = New System.Windows.Forms.ComboBox
        Me.Lb_Va_twc = New System.Windows.Forms.Label
        Me.CbUm_Ta_twc = New System.Windows.Forms.ComboBox
        Me.Lb_Ta_twc = New System.Windows.Forms.Label
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.Tp_IREQ.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.Tbar_Va_IREQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbar_Ta_IREQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbar_Tmr_IREQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbar_Rh_IREQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbar_Clo_IREQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbar_Met_IREQ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tp_RT.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.Tbar_Va_RT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbar_Ta_RT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbar_Tmr_RT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbar_Rh_RT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbar_Clo_RT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbar_Met_RT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tp_twc.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.Tbar_Va_twc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbar_Ta_twc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Controls.Add(Me.StatusStrip1)
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.Label39)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1282, 663)
        Me.Panel1.TabIndex = 9
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Tp_IREQ)
        Me.TabControl1.Controls.Add(Me.Tp_RT)
        Me.TabControl1.Controls.Add(Me.Tp_twc)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 58)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1282, 583)
        Me.TabControl1.TabIndex = 158
        '
        'Tp_IREQ
        '
        Me.Tp_IREQ.Controls.Add(Me.LbMin_Rh_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.LbMin_Met_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.LbMin_Clo_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.TableLayoutPanel2)
        Me.Tp_IREQ.Controls.Add(Me.TableLayoutPanel3)
        Me.Tp_IREQ.Controls.Add(Me.LbTitle_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.LbMin_Va_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.LbMin_Tmr_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.LbMin_Ta_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.LbMax_Va_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.LbMax_Tmr_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.LbMax_Ta_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.Tb_Va_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.Tbar_Va_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.Tb_Tmr_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.Tb_Ta_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.Tbar_Ta_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.Tbar_Tmr_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.Cb_Rh_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.Button3)
        Me.Tp_IREQ.Controls.Add(Me.LbUm_Rh_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.LbMax_Rh_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.CbUm_Va_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.Lb_Va_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.Tbar_Rh_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.Tb_Met_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.Tb_Clo_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.LbMax_Met_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.LbMax_Clo_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.Tbar_Clo_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.CbUm_Clo_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.CbUm_Met_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.Tbar_Met_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.CbUm_Ta_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.CbUm_Tmr_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.Lb_Ta_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.Lb_Tmr_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.Lb_Rh_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.Lb_Clo_IREQ)
        Me.Tp_IREQ.Controls.Add(Me.Lb_Met_IREQ)
        Me.Tp_IREQ.Location = New System.Drawing.Point(4, 25)
        Me.Tp_IREQ.Name = "Tp_IREQ"
        Me.Tp_IREQ.Padding = New System.Windows.Forms.Padding(3)
        Me.Tp_IREQ.Size = New System.Drawing.Size(1274, 554)
        Me.Tp_IREQ.TabIndex = 0
        Me.Tp_IREQ.Text = "Tp_IREQ"
        Me.Tp_IREQ.UseVisualStyleBackColor = True
        '
        'LbMin_Rh_IREQ
        '
        Me.LbMin_Rh_IREQ.AutoSize = True
        Me.LbMin_Rh_IREQ.Location = New System.Drawing.Point(929, 201)
        Me.LbMin_Rh_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMin_Rh_IREQ.Name = "LbMin_Rh_IREQ"
        Me.LbMin_Rh_IREQ.Size = New System.Drawing.Size(113, 17)
        Me.LbMin_Rh_IREQ.TabIndex = 178
        Me.LbMin_Rh_IREQ.Text = "LbMin_Rh_IREQ"
        '
        'LbMin_Met_IREQ
        '
        Me.LbMin_Met_IREQ.AutoSize = True
        Me.LbMin_Met_IREQ.Location = New System.Drawing.Point(929, 140)
        Me.LbMin_Met_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMin_Met_IREQ.Name = "LbMin_Met_IREQ"
        Me.LbMin_Met_IREQ.Size = New System.Drawing.Size(118, 17)
        Me.LbMin_Met_IREQ.TabIndex = 195
        Me.LbMin_Met_IREQ.Text = "LbMin_Met_IREQ"
        '
        'LbMin_Clo_IREQ
        '
        Me.LbMin_Clo_IREQ.AutoSize = True
        Me.LbMin_Clo_IREQ.Location = New System.Drawing.Point(929, 80)
        Me.LbMin_Clo_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMin_Clo_IREQ.Name = "LbMin_Clo_IREQ"
        Me.LbMin_Clo_IREQ.Size = New System.Drawing.Size(115, 17)
        Me.LbMin_Clo_IREQ.TabIndex = 192
        Me.LbMin_Clo_IREQ.Text = "LbMin_Clo_IREQ"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 87.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 93.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 93.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 143.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label86, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label85, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label84, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label83, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label82, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label21, 0, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.Label20, 0, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.Label16, 0, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.Label22, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Label23, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label25, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label26, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label28, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label29, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label30, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label31, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label32, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label72, 1, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.Label70, 1, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.Label68, 1, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.Label66, 1, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Label64, 1, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label62, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label60, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label58, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label56, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label54, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label52, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label50, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label36, 2, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.Label37, 2, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.Label40, 2, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.Label43, 2, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Label47, 2, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label48, 2, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label49, 2, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label51, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label53, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label55, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label57, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label59, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label61, 3, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.Label63, 3, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.Label65, 3, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.Label67, 3, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Label69, 3, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label71, 3, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label73, 3, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label76, 3, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label77, 3, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label81, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label87, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label88, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label89, 4, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.Label90, 4, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.Label91, 4, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.Label92, 4, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Label93, 4, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label94, 4, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label95, 4, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label96, 4, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label97, 4, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label98, 4, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label99, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label100, 4, 1)
        Me.TableLayoutPanel2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(1249, 32)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 17
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1255, 402)
        Me.TableLayoutPanel2.TabIndex = 198
        Me.TableLayoutPanel2.Visible = False
        '
        'Label86
        '
        Me.Label86.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Blue
        Me.Label86.Location = New System.Drawing.Point(1115, 5)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(135, 13)
        Me.Label86.TabIndex = 175
        Me.Label86.Text = "Label86"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label86.Visible = False
        '
        'Label85
        '
        Me.Label85.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Blue
        Me.Label85.Location = New System.Drawing.Point(1021, 5)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(85, 13)
        Me.Label85.TabIndex = 174
        Me.Label85.Text = "Label85"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label84
        '
        Me.Label84.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Blue
        Me.Label84.Location = New System.Drawing.Point(927, 5)
        Me.Label84.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(85, 13)
        Me.Label84.TabIndex = 173
        Me.Label84.Text = "Label84"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label83
        '
        Me.Label83.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Blue
        Me.Label83.Location = New System.Drawing.Point(839, 5)
        Me.Label83.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(79, 13)
        Me.Label83.TabIndex = 85
        Me.Label83.Text = "Label83"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label83.Visible = False
        '
        'Label82
        '
        Me.Label82.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.Blue
        Me.Label82.Location = New System.Drawing.Point(5, 5)
        Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(825, 13)
        Me.Label82.TabIndex = 84
        Me.Label82.Text = "Label82"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label82.Visible = False
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(5, 281)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 13)
        Me.Label21.TabIndex = 82
        Me.Label21.Text = "Label21"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(5, 258)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(45, 13)
        Me.Label20.TabIndex = 81
        Me.Label20.Text = "Label20"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(5, 235)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 13)
        Me.Label16.TabIndex = 80
        Me.Label16.Text = "Label16"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(5, 212)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(45, 13)
        Me.Label22.TabIndex = 79
        Me.Label22.Text = "Label22"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(5, 189)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(45, 13)
        Me.Label23.TabIndex = 78
        Me.Label23.Text = "Label23"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(5, 166)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(45, 13)
        Me.Label25.TabIndex = 69
        Me.Label25.Text = "Label25"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(5, 143)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(45, 13)
        Me.Label26.TabIndex = 68
        Me.Label26.Text = "Label26"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(5, 120)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(45, 13)
        Me.Label28.TabIndex = 67
        Me.Label28.Text = "Label28"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(5, 97)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(45, 13)
        Me.Label29.TabIndex = 66
        Me.Label29.Text = "Label29"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(5, 74)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(45, 13)
        Me.Label30.TabIndex = 65
        Me.Label30.Text = "Label30"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(5, 51)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(45, 13)
        Me.Label31.TabIndex = 64
        Me.Label31.Text = "Label31"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(5, 28)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(45, 13)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Label32"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(839, 281)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(45, 13)
        Me.Label72.TabIndex = 163
        Me.Label72.Text = "Label72"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(839, 258)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(45, 13)
        Me.Label70.TabIndex = 161
        Me.Label70.Text = "Label70"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label68
        '
        Me.Label68.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(839, 235)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(45, 13)
        Me.Label68.TabIndex = 159
        Me.Label68.Text = "Label68"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label66
        '
        Me.Label66.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(839, 212)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(45, 13)
        Me.Label66.TabIndex = 157
        Me.Label66.Text = "Label66"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label64
        '
        Me.Label64.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(839, 189)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(45, 13)
        Me.Label64.TabIndex = 155
        Me.Label64.Text = "Label64"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(839, 166)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(45, 13)
        Me.Label62.TabIndex = 153
        Me.Label62.Text = "Label62"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Me.Label60.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(839, 143)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(45, 13)
        Me.Label60.TabIndex = 151
        Me.Label60.Text = "Label60"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(839, 120)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(45, 13)
        Me.Label58.TabIndex = 149
        Me.Label58.Text = "Label58"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(839, 97)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(45, 13)
        Me.Label56.TabIndex = 147
        Me.Label56.Text = "Label56"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Me.Label54.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(839, 74)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(45, 13)
        Me.Label54.TabIndex = 145
        Me.Label54.Text = "Label54"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(839, 51)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(45, 13)
        Me.Label52.TabIndex = 143
        Me.Label52.Text = "Label52"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(839, 28)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(45, 13)
        Me.Label50.TabIndex = 142
        Me.Label50.Text = "Label50"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Red
        Me.Label36.Location = New System.Drawing.Point(960, 281)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(52, 13)
        Me.Label36.TabIndex = 132
        Me.Label36.Text = "Label36"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Red
        Me.Label37.Location = New System.Drawing.Point(960, 258)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(52, 13)
        Me.Label37.TabIndex = 130
        Me.Label37.Text = "Label37"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Red
        Me.Label40.Location = New System.Drawing.Point(960, 235)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(52, 13)
        Me.Label40.TabIndex = 128
        Me.Label40.Text = "Label40"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Red
        Me.Label43.Location = New System.Drawing.Point(960, 212)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(52, 13)
        Me.Label43.TabIndex = 126
        Me.Label43.Text = "Label43"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Red
        Me.Label47.Location = New System.Drawing.Point(960, 189)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(52, 13)
        Me.Label47.TabIndex = 124
        Me.Label47.Text = "Label47"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Red
        Me.Label48.Location = New System.Drawing.Point(960, 166)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(52, 13)
        Me.Label48.TabIndex = 122
        Me.Label48.Text = "Label48"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Me.Label49.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Red
        Me.Label49.Location = New System.Drawing.Point(960, 143)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(52, 13)
        Me.Label49.TabIndex = 120
        Me.Label49.Text = "Label49"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Red
        Me.Label51.Location = New System.Drawing.Point(960, 120)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(52, 13)
        Me.Label51.TabIndex = 118
        Me.Label51.Text = "Label51"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label53
        '
        Me.Label53.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Red
        Me.Label53.Location = New System.Drawing.Point(960, 97)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(52, 13)
        Me.Label53.TabIndex = 116
        Me.Label53.Text = "Label53"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label55
        '
        Me.Label55.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Red
        Me.Label55.Location = New System.Drawing.Point(960, 74)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(52, 13)
        Me.Label55.TabIndex = 114
        Me.Label55.Text = "Label55"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label57
        '
        Me.Label57.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Red
        Me.Label57.Location = New System.Drawing.Point(960, 51)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(52, 13)
        Me.Label57.TabIndex = 112
        Me.Label57.Text = "Label57"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label59
        '
        Me.Label59.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Red
        Me.Label59.Location = New System.Drawing.Point(960, 28)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(52, 13)
        Me.Label59.TabIndex = 110
        Me.Label59.Text = "Label59"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label61
        '
        Me.Label61.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Red
        Me.Label61.Location = New System.Drawing.Point(1054, 281)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(52, 13)
        Me.Label61.TabIndex = 133
        Me.Label61.Text = "Label61"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label63
        '
        Me.Label63.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Red
        Me.Label63.Location = New System.Drawing.Point(1054, 258)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(52, 13)
        Me.Label63.TabIndex = 131
        Me.Label63.Text = "Label63"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label65
        '
        Me.Label65.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Red
        Me.Label65.Location = New System.Drawing.Point(1054, 235)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(52, 13)
        Me.Label65.TabIndex = 129
        Me.Label65.Text = "Label65"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label67
        '
        Me.Label67.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Red
        Me.Label67.Location = New System.Drawing.Point(1054, 212)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(52, 13)
        Me.Label67.TabIndex = 127
        Me.Label67.Text = "Label67"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label69
        '
        Me.Label69.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Red
        Me.Label69.Location = New System.Drawing.Point(1054, 189)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(52, 13)
        Me.Label69.TabIndex = 125
        Me.Label69.Text = "Label69"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label71
        '
        Me.Label71.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Red
        Me.Label71.Location = New System.Drawing.Point(1054, 166)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(52, 13)
        Me.Label71.TabIndex = 123
        Me.Label71.Text = "Label71"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label73
        '
        Me.Label73.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Red
        Me.Label73.Location = New System.Drawing.Point(1054, 143)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(52, 13)
        Me.Label73.TabIndex = 121
        Me.Label73.Text = "Label73"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label76
        '
        Me.Label76.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Red
        Me.Label76.Location = New System.Drawing.Point(1054, 120)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(52, 13)
        Me.Label76.TabIndex = 119
        Me.Label76.Text = "Label76"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label77
        '
        Me.Label77.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Red
        Me.Label77.Location = New System.Drawing.Point(1054, 97)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(52, 13)
        Me.Label77.TabIndex = 117
        Me.Label77.Text = "Label77"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label81
        '
        Me.Label81.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.Red
        Me.Label81.Location = New System.Drawing.Point(1054, 74)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(52, 13)
        Me.Label81.TabIndex = 115
        Me.Label81.Text = "Label81"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label87
        '
        Me.Label87.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Red
        Me.Label87.Location = New System.Drawing.Point(1054, 51)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(52, 13)
        Me.Label87.TabIndex = 113
        Me.Label87.Text = "Label87"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label88
        '
        Me.Label88.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Red
        Me.Label88.Location = New System.Drawing.Point(1054, 28)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(52, 13)
        Me.Label88.TabIndex = 111
        Me.Label88.Text = "Label88"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label89
        '
        Me.Label89.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(1115, 281)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(45, 13)
        Me.Label89.TabIndex = 164
        Me.Label89.Text = "Label89"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label90
        '
        Me.Label90.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(1115, 258)
        Me.Label90.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(45, 13)
        Me.Label90.TabIndex = 162
        Me.Label90.Text = "Label90"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label91
        '
        Me.Label91.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(1115, 235)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(45, 13)
        Me.Label91.TabIndex = 160
        Me.Label91.Text = "Label91"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label92
        '
        Me.Label92.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(1115, 212)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(45, 13)
        Me.Label92.TabIndex = 158
        Me.Label92.Text = "Label92"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label93
        '
        Me.Label93.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(1115, 189)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(45, 13)
        Me.Label93.TabIndex = 156
        Me.Label93.Text = "Label93"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Me.Label94.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(1115, 166)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(45, 13)
        Me.Label94.TabIndex = 154
        Me.Label94.Text = "Label94"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label95
        '
        Me.Label95.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(1115, 143)
        Me.Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(45, 13)
        Me.Label95.TabIndex = 152
        Me.Label95.Text = "Label95"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label96
        '
        Me.Label96.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(1115, 120)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(45, 13)
        Me.Label96.TabIndex = 150
        Me.Label96.Text = "Label96"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label97
        '
        Me.Label97.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(1115, 97)
        Me.Label97.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(45, 13)
        Me.Label97.TabIndex = 148
        Me.Label97.Text = "Label97"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label98
        '
        Me.Label98.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(1115, 74)
        Me.Label98.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(45, 13)
        Me.Label98.TabIndex = 146
        Me.Label98.Text = "Label98"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label99
        '
        Me.Label99.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(1115, 51)
        Me.Label99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(45, 13)
        Me.Label99.TabIndex = 144
        Me.Label99.Text = "Label99"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label100
        '
        Me.Label100.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(1115, 28)
        Me.Label100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(51, 13)
        Me.Label100.TabIndex = 87
        Me.Label100.Text = "Label100"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel3.ColumnCount = 5
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.10875!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.46607!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.27801!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.LbText_Dlim, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.LbText_Iclr, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.LbText_IREQ, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LbName_IREQ, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LbNeutralVal_IREQ, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LbName_Dlim, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.LbUm_Dlim, 4, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.LbUm_IREQ, 4, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LbUm_Iclr, 4, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.LbName_Iclr, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.LbNeutralVal_Dlim, 3, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.LbMinVal_IREQ, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LbNeutralVal_Iclr, 3, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.LbMin_IREQ_Dlim, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LbMinVal_Iclr, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.LbMinVal_Dlim, 2, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.LbNeutral_IREQ_Dlim, 3, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(18, 280)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(1224, 185)
        Me.TableLayoutPanel3.TabIndex = 201
        '
        'LbText_Dlim
        '
        Me.LbText_Dlim.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LbText_Dlim.AutoSize = True
        Me.LbText_Dlim.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbText_Dlim.Location = New System.Drawing.Point(266, 153)
        Me.LbText_Dlim.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbText_Dlim.Name = "LbText_Dlim"
        Me.LbText_Dlim.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LbText_Dlim.Size = New System.Drawing.Size(86, 17)
        Me.LbText_Dlim.TabIndex = 87
        Me.LbText_Dlim.Text = "LbText_Dlim"
        Me.LbText_Dlim.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbText_Iclr
        '
        Me.LbText_Iclr.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LbText_Iclr.AutoSize = True
        Me.LbText_Iclr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbText_Iclr.Location = New System.Drawing.Point(275, 107)
        Me.LbText_Iclr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbText_Iclr.Name = "LbText_Iclr"
        Me.LbText_Iclr.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LbText_Iclr.Size = New System.Drawing.Size(77, 17)
        Me.LbText_Iclr.TabIndex = 86
        Me.LbText_Iclr.Text = "LbText_Iclr"
        Me.LbText_Iclr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbText_IREQ
        '
        Me.LbText_IREQ.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LbText_IREQ.AutoSize = True
        Me.LbText_IREQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbText_IREQ.Location = New System.Drawing.Point(260, 61)
        Me.LbText_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbText_IREQ.Name = "LbText_IREQ"
        Me.LbText_IREQ.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LbText_IREQ.Size = New System.Drawing.Size(92, 17)
        Me.LbText_IREQ.TabIndex = 84
        Me.LbText_IREQ.Text = "LbText_IREQ"
        Me.LbText_IREQ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbName_IREQ
        '
        Me.LbName_IREQ.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbName_IREQ.AutoSize = True
        Me.LbName_IREQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LbName_IREQ.Location = New System.Drawing.Point(361, 61)
        Me.LbName_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbName_IREQ.Name = "LbName_IREQ"
        Me.LbName_IREQ.Size = New System.Drawing.Size(119, 17)
        Me.LbName_IREQ.TabIndex = 167
        Me.LbName_IREQ.Text = "LbName_IREQ"
        Me.LbName_IREQ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbNeutralVal_IREQ
        '
        Me.LbNeutralVal_IREQ.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbNeutralVal_IREQ.AutoSize = True
        Me.LbNeutralVal_IREQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LbNeutralVal_IREQ.ForeColor = System.Drawing.Color.Red
        Me.LbNeutralVal_IREQ.Location = New System.Drawing.Point(737, 61)
        Me.LbNeutralVal_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbNeutralVal_IREQ.Name = "LbNeutralVal_IREQ"
        Me.LbNeutralVal_IREQ.Size = New System.Drawing.Size(235, 17)
        Me.LbNeutralVal_IREQ.TabIndex = 136
        Me.LbNeutralVal_IREQ.Text = "LbNeutralVal_IREQ"
        Me.LbNeutralVal_IREQ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbName_Dlim
        '
        Me.LbName_Dlim.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbName_Dlim.AutoSize = True
        Me.LbName_Dlim.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LbName_Dlim.Location = New System.Drawing.Point(361, 153)
        Me.LbName_Dlim.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbName_Dlim.Name = "LbName_Dlim"
        Me.LbName_Dlim.Size = New System.Drawing.Size(119, 17)
        Me.LbName_Dlim.TabIndex = 170
        Me.LbName_Dlim.Text = "LbName_Dlim"
        Me.LbName_Dlim.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbUm_Dlim
        '
        Me.LbUm_Dlim.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LbUm_Dlim.AutoSize = True
        Me.LbUm_Dlim.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbUm_Dlim.Location = New System.Drawing.Point(981, 153)
        Me.LbUm_Dlim.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbUm_Dlim.Name = "LbUm_Dlim"
        Me.LbUm_Dlim.Size = New System.Drawing.Size(80, 17)
        Me.LbUm_Dlim.TabIndex = 173
        Me.LbUm_Dlim.Text = "LbUm_Dlim"
        Me.LbUm_Dlim.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbUm_IREQ
        '
        Me.LbUm_IREQ.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LbUm_IREQ.AutoSize = True
        Me.LbUm_IREQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbUm_IREQ.Location = New System.Drawing.Point(981, 61)
        Me.LbUm_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbUm_IREQ.Name = "LbUm_IREQ"
        Me.LbUm_IREQ.Size = New System.Drawing.Size(86, 17)
        Me.LbUm_IREQ.TabIndex = 168
        Me.LbUm_IREQ.Text = "LbUm_IREQ"
        Me.LbUm_IREQ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbUm_Iclr
        '
        Me.LbUm_Iclr.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LbUm_Iclr.AutoSize = True
        Me.LbUm_Iclr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbUm_Iclr.Location = New System.Drawing.Point(981, 107)
        Me.LbUm_Iclr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbUm_Iclr.Name = "LbUm_Iclr"
        Me.LbUm_Iclr.Size = New System.Drawing.Size(71, 17)
        Me.LbUm_Iclr.TabIndex = 172
        Me.LbUm_Iclr.Text = "LbUm_Iclr"
        Me.LbUm_Iclr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbName_Iclr
        '
        Me.LbName_Iclr.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbName_Iclr.AutoSize = True
        Me.LbName_Iclr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LbName_Iclr.Location = New System.Drawing.Point(361, 107)
        Me.LbName_Iclr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbName_Iclr.Name = "LbName_Iclr"
        Me.LbName_Iclr.Size = New System.Drawing.Size(119, 17)
        Me.LbName_Iclr.TabIndex = 169
        Me.LbName_Iclr.Text = "LbName_Iclr"
        Me.LbName_Iclr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbNeutralVal_Dlim
        '
        Me.LbNeutralVal_Dlim.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbNeutralVal_Dlim.AutoSize = True
        Me.LbNeutralVal_Dlim.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LbNeutralVal_Dlim.ForeColor = System.Drawing.Color.Red
        Me.LbNeutralVal_Dlim.Location = New System.Drawing.Point(737, 153)
        Me.LbNeutralVal_Dlim.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbNeutralVal_Dlim.Name = "LbNeutralVal_Dlim"
        Me.LbNeutralVal_Dlim.Size = New System.Drawing.Size(235, 17)
        Me.LbNeutralVal_Dlim.TabIndex = 141
        Me.LbNeutralVal_Dlim.Text = "LbNeutralVal_Dlim"
        Me.LbNeutralVal_Dlim.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbMinVal_IREQ
        '
        Me.LbMinVal_IREQ.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbMinVal_IREQ.AutoSize = True
        Me.LbMinVal_IREQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LbMinVal_IREQ.ForeColor = System.Drawing.Color.Red
        Me.LbMinVal_IREQ.Location = New System.Drawing.Point(489, 61)
        Me.LbMinVal_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMinVal_IREQ.Name = "LbMinVal_IREQ"
        Me.LbMinVal_IREQ.Size = New System.Drawing.Size(239, 17)
        Me.LbMinVal_IREQ.TabIndex = 137
        Me.LbMinVal_IREQ.Text = "LbMinVal_IREQ"
        Me.LbMinVal_IREQ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbNeutralVal_Iclr
        '
        Me.LbNeutralVal_Iclr.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbNeutralVal_Iclr.AutoSize = True
        Me.LbNeutralVal_Iclr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LbNeutralVal_Iclr.ForeColor = System.Drawing.Color.Red
        Me.LbNeutralVal_Iclr.Location = New System.Drawing.Point(737, 107)
        Me.LbNeutralVal_Iclr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbNeutralVal_Iclr.Name = "LbNeutralVal_Iclr"
        Me.LbNeutralVal_Iclr.Size = New System.Drawing.Size(235, 17)
        Me.LbNeutralVal_Iclr.TabIndex = 140
        Me.LbNeutralVal_Iclr.Text = "LbNeutralVal_Iclr"
        Me.LbNeutralVal_Iclr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbMin_IREQ_Dlim
        '
        Me.LbMin_IREQ_Dlim.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbMin_IREQ_Dlim.AutoSize = True
        Me.LbMin_IREQ_Dlim.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbMin_IREQ_Dlim.Location = New System.Drawing.Point(489, 15)
        Me.LbMin_IREQ_Dlim.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMin_IREQ_Dlim.Name = "LbMin_IREQ_Dlim"
        Me.LbMin_IREQ_Dlim.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LbMin_IREQ_Dlim.Size = New System.Drawing.Size(239, 17)
        Me.LbMin_IREQ_Dlim.TabIndex = 204
        Me.LbMin_IREQ_Dlim.Text = "LbMin_IREQ_Dlim"
        Me.LbMin_IREQ_Dlim.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbMinVal_Iclr
        '
        Me.LbMinVal_Iclr.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbMinVal_Iclr.AutoSize = True
        Me.LbMinVal_Iclr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LbMinVal_Iclr.ForeColor = System.Drawing.Color.Red
        Me.LbMinVal_Iclr.Location = New System.Drawing.Point(489, 107)
        Me.LbMinVal_Iclr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMinVal_Iclr.Name = "LbMinVal_Iclr"
        Me.LbMinVal_Iclr.Size = New System.Drawing.Size(239, 17)
        Me.LbMinVal_Iclr.TabIndex = 141
        Me.LbMinVal_Iclr.Text = "LbMinVal_Iclr"
        Me.LbMinVal_Iclr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbMinVal_Dlim
        '
        Me.LbMinVal_Dlim.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbMinVal_Dlim.AutoSize = True
        Me.LbMinVal_Dlim.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LbMinVal_Dlim.ForeColor = System.Drawing.Color.Red
        Me.LbMinVal_Dlim.Location = New System.Drawing.Point(489, 153)
        Me.LbMinVal_Dlim.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMinVal_Dlim.Name = "LbMinVal_Dlim"
        Me.LbMinVal_Dlim.Size = New System.Drawing.Size(239, 17)
        Me.LbMinVal_Dlim.TabIndex = 142
        Me.LbMinVal_Dlim.Text = "LbMinVal_Dlim"
        Me.LbMinVal_Dlim.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbNeutral_IREQ_Dlim
        '
        Me.LbNeutral_IREQ_Dlim.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbNeutral_IREQ_Dlim.AutoSize = True
        Me.LbNeutral_IREQ_Dlim.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbNeutral_IREQ_Dlim.Location = New System.Drawing.Point(737, 15)
        Me.LbNeutral_IREQ_Dlim.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbNeutral_IREQ_Dlim.Name = "LbNeutral_IREQ_Dlim"
        Me.LbNeutral_IREQ_Dlim.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LbNeutral_IREQ_Dlim.Size = New System.Drawing.Size(235, 17)
        Me.LbNeutral_IREQ_Dlim.TabIndex = 203
        Me.LbNeutral_IREQ_Dlim.Text = "LbNeutral_IREQ_Dlim"
        Me.LbNeutral_IREQ_Dlim.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbTitle_IREQ
        '
        Me.LbTitle_IREQ.BackColor = System.Drawing.Color.White
        Me.LbTitle_IREQ.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbTitle_IREQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbTitle_IREQ.Location = New System.Drawing.Point(3, 3)
        Me.LbTitle_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbTitle_IREQ.Name = "LbTitle_IREQ"
        Me.LbTitle_IREQ.Size = New System.Drawing.Size(1268, 25)
        Me.LbTitle_IREQ.TabIndex = 161
        Me.LbTitle_IREQ.Text = "LbTitle_IREQ"
        Me.LbTitle_IREQ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbMin_Va_IREQ
        '
        Me.LbMin_Va_IREQ.AutoSize = True
        Me.LbMin_Va_IREQ.Location = New System.Drawing.Point(272, 201)
        Me.LbMin_Va_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMin_Va_IREQ.Name = "LbMin_Va_IREQ"
        Me.LbMin_Va_IREQ.Size = New System.Drawing.Size(112, 17)
        Me.LbMin_Va_IREQ.TabIndex = 180
        Me.LbMin_Va_IREQ.Text = "LbMin_Va_IREQ"
        '
        'LbMin_Tmr_IREQ
        '
        Me.LbMin_Tmr_IREQ.AutoSize = True
        Me.LbMin_Tmr_IREQ.Location = New System.Drawing.Point(272, 140)
        Me.LbMin_Tmr_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMin_Tmr_IREQ.Name = "LbMin_Tmr_IREQ"
        Me.LbMin_Tmr_IREQ.Size = New System.Drawing.Size(120, 17)
        Me.LbMin_Tmr_IREQ.TabIndex = 176
        Me.LbMin_Tmr_IREQ.Text = "LbMin_Tmr_IREQ"
        '
        'LbMin_Ta_IREQ
        '
        Me.LbMin_Ta_IREQ.AutoSize = True
        Me.LbMin_Ta_IREQ.Location = New System.Drawing.Point(272, 80)
        Me.LbMin_Ta_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMin_Ta_IREQ.Name = "LbMin_Ta_IREQ"
        Me.LbMin_Ta_IREQ.Size = New System.Drawing.Size(112, 17)
        Me.LbMin_Ta_IREQ.TabIndex = 172
        Me.LbMin_Ta_IREQ.Text = "LbMin_Ta_IREQ"
        '
        'LbMax_Va_IREQ
        '
        Me.LbMax_Va_IREQ.AutoSize = True
        Me.LbMax_Va_IREQ.Location = New System.Drawing.Point(445, 201)
        Me.LbMax_Va_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMax_Va_IREQ.Name = "LbMax_Va_IREQ"
        Me.LbMax_Va_IREQ.Size = New System.Drawing.Size(115, 17)
        Me.LbMax_Va_IREQ.TabIndex = 181
        Me.LbMax_Va_IREQ.Text = "LbMax_Va_IREQ"
        '
        'LbMax_Tmr_IREQ
        '
        Me.LbMax_Tmr_IREQ.AutoSize = True
        Me.LbMax_Tmr_IREQ.Location = New System.Drawing.Point(445, 140)
        Me.LbMax_Tmr_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMax_Tmr_IREQ.Name = "LbMax_Tmr_IREQ"
        Me.LbMax_Tmr_IREQ.Size = New System.Drawing.Size(123, 17)
        Me.LbMax_Tmr_IREQ.TabIndex = 177
        Me.LbMax_Tmr_IREQ.Text = "LbMax_Tmr_IREQ"
        '
        'LbMax_Ta_IREQ
        '
        Me.LbMax_Ta_IREQ.AutoSize = True
        Me.LbMax_Ta_IREQ.Location = New System.Drawing.Point(445, 80)
        Me.LbMax_Ta_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMax_Ta_IREQ.Name = "LbMax_Ta_IREQ"
        Me.LbMax_Ta_IREQ.Size = New System.Drawing.Size(115, 17)
        Me.LbMax_Ta_IREQ.TabIndex = 175
        Me.LbMax_Ta_IREQ.Text = "LbMax_Ta_IREQ"
        '
        'Tb_Va_IREQ
        '
        Me.Tb_Va_IREQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_Va_IREQ.Location = New System.Drawing.Point(328, 195)
        Me.Tb_Va_IREQ.Margin = New System.Windows.Forms.Padding(4)
        Me.Tb_Va_IREQ.MaxLength = 8
        Me.Tb_Va_IREQ.Name = "Tb_Va_IREQ"
        Me.Tb_Va_IREQ.Size = New System.Drawing.Size(92, 23)
        Me.Tb_Va_IREQ.TabIndex = 167
        Me.Tb_Va_IREQ.Tag = "10"
        Me.Tb_Va_IREQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tbar_Va_IREQ
        '
        Me.Tbar_Va_IREQ.AutoSize = False
        Me.Tbar_Va_IREQ.BackColor = System.Drawing.Color.White
        Me.Tbar_Va_IREQ.Location = New System.Drawing.Point(276, 209)
        Me.Tbar_Va_IREQ.Margin = New System.Windows.Forms.Padding(4)
        Me.Tbar_Va_IREQ.Maximum = 700
        Me.Tbar_Va_IREQ.Minimum = -300
        Me.Tbar_Va_IREQ.Name = "Tbar_Va_IREQ"
        Me.Tbar_Va_IREQ.Size = New System.Drawing.Size(199, 49)
        Me.Tbar_Va_IREQ.TabIndex = 184
        Me.Tbar_Va_IREQ.Tag = "15"
        Me.Tbar_Va_IREQ.TickFrequency = 1000
        Me.Tbar_Va_IREQ.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'Tb_Tmr_IREQ
        '
        Me.Tb_Tmr_IREQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_Tmr_IREQ.Location = New System.Drawing.Point(328, 134)
        Me.Tb_Tmr_IREQ.Margin = New System.Windows.Forms.Padding(4)
        Me.Tb_Tmr_IREQ.MaxLength = 8
        Me.Tb_Tmr_IREQ.Name = "Tb_Tmr_IREQ"
        Me.Tb_Tmr_IREQ.Size = New System.Drawing.Size(92, 23)
        Me.Tb_Tmr_IREQ.TabIndex = 163
        Me.Tb_Tmr_IREQ.Tag = "4"
        Me.Tb_Tmr_IREQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tb_Ta_IREQ
        '
        Me.Tb_Ta_IREQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_Ta_IREQ.Location = New System.Drawing.Point(328, 74)
        Me.Tb_Ta_IREQ.Margin = New System.Windows.Forms.Padding(4)
        Me.Tb_Ta_IREQ.MaxLength = 8
        Me.Tb_Ta_IREQ.Name = "Tb_Ta_IREQ"
        Me.Tb_Ta_IREQ.Size = New System.Drawing.Size(92, 23)
        Me.Tb_Ta_IREQ.TabIndex = 169
        Me.Tb_Ta_IREQ.Tag = "1"
        Me.Tb_Ta_IREQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tbar_Ta_IREQ
        '
        Me.Tbar_Ta_IREQ.AutoSize = False
        Me.Tbar_Ta_IREQ.BackColor = System.Drawing.Color.White
        Me.Tbar_Ta_IREQ.Location = New System.Drawing.Point(276, 89)
        Me.Tbar_Ta_IREQ.Margin = New System.Windows.Forms.Padding(4)
        Me.Tbar_Ta_IREQ.Maximum = 700
        Me.Tbar_Ta_IREQ.Minimum = -300
        Me.Tbar_Ta_IREQ.Name = "Tbar_Ta_IREQ"
        Me.Tbar_Ta_IREQ.Size = New System.Drawing.Size(199, 49)
        Me.Tbar_Ta_IREQ.TabIndex = 174
        Me.Tbar_Ta_IREQ.Tag = "3"
        Me.Tbar_Ta_IREQ.TickFrequency = 1000
        Me.Tbar_Ta_IREQ.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'Tbar_Tmr_IREQ
        '
        Me.Tbar_Tmr_IREQ.AutoSize = False
        Me.Tbar_Tmr_IREQ.BackColor = System.Drawing.Color.White
        Me.Tbar_Tmr_IREQ.Location = New System.Drawing.Point(276, 149)
        Me.Tbar_Tmr_IREQ.Margin = New System.Windows.Forms.Padding(4)
        Me.Tbar_Tmr_IREQ.Maximum = 700
        Me.Tbar_Tmr_IREQ.Minimum = -300
        Me.Tbar_Tmr_IREQ.Name = "Tbar_Tmr_IREQ"
        Me.Tbar_Tmr_IREQ.Size = New System.Drawing.Size(199, 52)
        Me.Tbar_Tmr_IREQ.TabIndex = 182
        Me.Tbar_Tmr_IREQ.Tag = "6"
        Me.Tbar_Tmr_IREQ.TickFrequency = 1000
        Me.Tbar_Tmr_IREQ.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'Cb_Rh_IREQ
        '
        Me.Cb_Rh_IREQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cb_Rh_IREQ.Location = New System.Drawing.Point(985, 195)
        Me.Cb_Rh_IREQ.Margin = New System.Windows.Forms.Padding(4)
        Me.Cb_Rh_IREQ.MaxLength = 8
        Me.Cb_Rh_IREQ.Name = "Cb_Rh_IREQ"
        Me.Cb_Rh_IREQ.Size = New System.Drawing.Size(92, 23)
        Me.Cb_Rh_IREQ.TabIndex = 165
        Me.Cb_Rh_IREQ.Tag = "7"
        Me.Cb_Rh_IREQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Image = My.Resources.Resources.ok_green_32
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(18, 480)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(230, 50)
        Me.Button3.TabIndex = 160
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'LbUm_Rh_IREQ
        '
        Me.LbUm_Rh_IREQ.AutoSize = True
        Me.LbUm_Rh_IREQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbUm_Rh_IREQ.ForeColor = System.Drawing.Color.Black
        Me.LbUm_Rh_IREQ.Location = New System.Drawing.Point(1153, 201)
        Me.LbUm_Rh_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbUm_Rh_IREQ.Name = "LbUm_Rh_IREQ"
        Me.LbUm_Rh_IREQ.Size = New System.Drawing.Size(112, 17)
        Me.LbUm_Rh_IREQ.TabIndex = 185
        Me.LbUm_Rh_IREQ.Text = "LbUm_Rh_IREQ"
        Me.LbUm_Rh_IREQ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbMax_Rh_IREQ
        '
        Me.LbMax_Rh_IREQ.AutoSize = True
        Me.LbMax_Rh_IREQ.Location = New System.Drawing.Point(1103, 201)
        Me.LbMax_Rh_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMax_Rh_IREQ.Name = "LbMax_Rh_IREQ"
        Me.LbMax_Rh_IREQ.Size = New System.Drawing.Size(116, 17)
        Me.LbMax_Rh_IREQ.TabIndex = 179
        Me.LbMax_Rh_IREQ.Text = "LbMax_Rh_IREQ"
        '
        'CbUm_Va_IREQ
        '
        Me.CbUm_Va_IREQ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbUm_Va_IREQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CbUm_Va_IREQ.FormattingEnabled = True
        Me.CbUm_Va_IREQ.Location = New System.Drawing.Point(512, 195)
        Me.CbUm_Va_IREQ.Margin = New System.Windows.Forms.Padding(4)
        Me.CbUm_Va_IREQ.Name = "CbUm_Va_IREQ"
        Me.CbUm_Va_IREQ.Size = New System.Drawing.Size(93, 23)
        Me.CbUm_Va_IREQ.TabIndex = 173
        Me.CbUm_Va_IREQ.Tag = "55"
        '
        'Lb_Va_IREQ
        '
        Me.Lb_Va_IREQ.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Va_IREQ.Location = New System.Drawing.Point(15, 195)
        Me.Lb_Va_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Va_IREQ.Name = "Lb_Va_IREQ"
        Me.Lb_Va_IREQ.Size = New System.Drawing.Size(253, 28)
        Me.Lb_Va_IREQ.TabIndex = 166
        Me.Lb_Va_IREQ.Text = "Lb_Va_IREQ"
        Me.Lb_Va_IREQ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tbar_Rh_IREQ
        '
        Me.Tbar_Rh_IREQ.AutoSize = False
        Me.Tbar_Rh_IREQ.BackColor = System.Drawing.Color.White
        Me.Tbar_Rh_IREQ.Location = New System.Drawing.Point(933, 209)
        Me.Tbar_Rh_IREQ.Margin = New System.Windows.Forms.Padding(4)
        Me.Tbar_Rh_IREQ.Maximum = 700
        Me.Tbar_Rh_IREQ.Minimum = -300
        Me.Tbar_Rh_IREQ.Name = "Tbar_Rh_IREQ"
        Me.Tbar_Rh_IREQ.Size = New System.Drawing.Size(199, 48)
        Me.Tbar_Rh_IREQ.TabIndex = 183
        Me.Tbar_Rh_IREQ.Tag = "9"
        Me.Tbar_Rh_IREQ.TickFrequency = 1000
        Me.Tbar_Rh_IREQ.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'Tb_Met_IREQ
        '
        Me.Tb_Met_IREQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_Met_IREQ.Location = New System.Drawing.Point(985, 134)
        Me.Tb_Met_IREQ.Margin = New System.Windows.Forms.Padding(4)
        Me.Tb_Met_IREQ.MaxLength = 8
        Me.Tb_Met_IREQ.Name = "Tb_Met_IREQ"
        Me.Tb_Met_IREQ.Size = New System.Drawing.Size(92, 23)
        Me.Tb_Met_IREQ.TabIndex = 187
        Me.Tb_Met_IREQ.Tag = "4"
        Me.Tb_Met_IREQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tb_Clo_IREQ
        '
        Me.Tb_Clo_IREQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_Clo_IREQ.Location = New System.Drawing.Point(985, 74)
        Me.Tb_Clo_IREQ.Margin = New System.Windows.Forms.Padding(4)
        Me.Tb_Clo_IREQ.MaxLength = 8
        Me.Tb_Clo_IREQ.Name = "Tb_Clo_IREQ"
        Me.Tb_Clo_IREQ.Size = New System.Drawing.Size(92, 23)
        Me.Tb_Clo_IREQ.TabIndex = 189
        Me.Tb_Clo_IREQ.Tag = "1"
        Me.Tb_Clo_IREQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LbMax_Met_IREQ
        '
        Me.LbMax_Met_IREQ.AutoSize = True
        Me.LbMax_Met_IREQ.Location = New System.Drawing.Point(1103, 140)
        Me.LbMax_Met_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMax_Met_IREQ.Name = "LbMax_Met_IREQ"
        Me.LbMax_Met_IREQ.Size = New System.Drawing.Size(121, 17)
        Me.LbMax_Met_IREQ.TabIndex = 196
        Me.LbMax_Met_IREQ.Text = "LbMax_Met_IREQ"
        '
        'LbMax_Clo_IREQ
        '
        Me.LbMax_Clo_IREQ.AutoSize = True
        Me.LbMax_Clo_IREQ.Location = New System.Drawing.Point(1103, 80)
        Me.LbMax_Clo_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMax_Clo_IREQ.Name = "LbMax_Clo_IREQ"
        Me.LbMax_Clo_IREQ.Size = New System.Drawing.Size(118, 17)
        Me.LbMax_Clo_IREQ.TabIndex = 194
        Me.LbMax_Clo_IREQ.Text = "LbMax_Clo_IREQ"
        '
        'Tbar_Clo_IREQ
        '
        Me.Tbar_Clo_IREQ.AutoSize = False
        Me.Tbar_Clo_IREQ.BackColor = System.Drawing.Color.White
        Me.Tbar_Clo_IREQ.Location = New System.Drawing.Point(933, 89)
        Me.Tbar_Clo_IREQ.Margin = New System.Windows.Forms.Padding(4)
        Me.Tbar_Clo_IREQ.Maximum = 700
        Me.Tbar_Clo_IREQ.Minimum = -300
        Me.Tbar_Clo_IREQ.Name = "Tbar_Clo_IREQ"
        Me.Tbar_Clo_IREQ.Size = New System.Drawing.Size(199, 49)
        Me.Tbar_Clo_IREQ.TabIndex = 193
        Me.Tbar_Clo_IREQ.Tag = "3"
        Me.Tbar_Clo_IREQ.TickFrequency = 1000
        Me.Tbar_Clo_IREQ.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'CbUm_Clo_IREQ
        '
        Me.CbUm_Clo_IREQ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbUm_Clo_IREQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CbUm_Clo_IREQ.FormattingEnabled = True
        Me.CbUm_Clo_IREQ.Location = New System.Drawing.Point(1157, 74)
        Me.CbUm_Clo_IREQ.Margin = New System.Windows.Forms.Padding(4)
        Me.CbUm_Clo_IREQ.Name = "CbUm_Clo_IREQ"
        Me.CbUm_Clo_IREQ.Size = New System.Drawing.Size(85, 23)
        Me.CbUm_Clo_IREQ.TabIndex = 191
        Me.CbUm_Clo_IREQ.Tag = "2"
        '
        'CbUm_Met_IREQ
        '
        Me.CbUm_Met_IREQ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbUm_Met_IREQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CbUm_Met_IREQ.FormattingEnabled = True
        Me.CbUm_Met_IREQ.Location = New System.Drawing.Point(1157, 134)
        Me.CbUm_Met_IREQ.Margin = New System.Windows.Forms.Padding(4)
        Me.CbUm_Met_IREQ.Name = "CbUm_Met_IREQ"
        Me.CbUm_Met_IREQ.Size = New System.Drawing.Size(85, 23)
        Me.CbUm_Met_IREQ.TabIndex = 190
        Me.CbUm_Met_IREQ.Tag = "5"
        '
        'Tbar_Met_IREQ
        '
        Me.Tbar_Met_IREQ.AutoSize = False
        Me.Tbar_Met_IREQ.BackColor = System.Drawing.Color.White
        Me.Tbar_Met_IREQ.Location = New System.Drawing.Point(933, 149)
        Me.Tbar_Met_IREQ.Margin = New System.Windows.Forms.Padding(4)
        Me.Tbar_Met_IREQ.Maximum = 700
        Me.Tbar_Met_IREQ.Minimum = -300
        Me.Tbar_Met_IREQ.Name = "Tbar_Met_IREQ"
        Me.Tbar_Met_IREQ.Size = New System.Drawing.Size(199, 52)
        Me.Tbar_Met_IREQ.TabIndex = 197
        Me.Tbar_Met_IREQ.Tag = "6"
        Me.Tbar_Met_IREQ.TickFrequency = 1000
        Me.Tbar_Met_IREQ.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'CbUm_Ta_IREQ
        '
        Me.CbUm_Ta_IREQ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbUm_Ta_IREQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CbUm_Ta_IREQ.FormattingEnabled = True
        Me.CbUm_Ta_IREQ.Location = New System.Drawing.Point(512, 74)
        Me.CbUm_Ta_IREQ.Margin = New System.Windows.Forms.Padding(4)
        Me.CbUm_Ta_IREQ.Name = "CbUm_Ta_IREQ"
        Me.CbUm_Ta_IREQ.Size = New System.Drawing.Size(93, 23)
        Me.CbUm_Ta_IREQ.TabIndex = 171
        Me.CbUm_Ta_IREQ.Tag = "2"
        '
        'CbUm_Tmr_IREQ
        '
        Me.CbUm_Tmr_IREQ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbUm_Tmr_IREQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CbUm_Tmr_IREQ.FormattingEnabled = True
        Me.CbUm_Tmr_IREQ.Location = New System.Drawing.Point(512, 134)
        Me.CbUm_Tmr_IREQ.Margin = New System.Windows.Forms.Padding(4)
        Me.CbUm_Tmr_IREQ.Name = "CbUm_Tmr_IREQ"
        Me.CbUm_Tmr_IREQ.Size = New System.Drawing.Size(93, 23)
        Me.CbUm_Tmr_IREQ.TabIndex = 170
        Me.CbUm_Tmr_IREQ.Tag = "5"
        '
        'Lb_Ta_IREQ
        '
        Me.Lb_Ta_IREQ.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Ta_IREQ.Location = New System.Drawing.Point(15, 74)
        Me.Lb_Ta_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Ta_IREQ.Name = "Lb_Ta_IREQ"
        Me.Lb_Ta_IREQ.Size = New System.Drawing.Size(253, 28)
        Me.Lb_Ta_IREQ.TabIndex = 168
        Me.Lb_Ta_IREQ.Text = "Lb_Ta_IREQ"
        Me.Lb_Ta_IREQ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_Tmr_IREQ
        '
        Me.Lb_Tmr_IREQ.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Tmr_IREQ.Location = New System.Drawing.Point(15, 134)
        Me.Lb_Tmr_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Tmr_IREQ.Name = "Lb_Tmr_IREQ"
        Me.Lb_Tmr_IREQ.Size = New System.Drawing.Size(253, 28)
        Me.Lb_Tmr_IREQ.TabIndex = 162
        Me.Lb_Tmr_IREQ.Text = "Lb_Tmr_IREQ"
        Me.Lb_Tmr_IREQ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_Rh_IREQ
        '
        Me.Lb_Rh_IREQ.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Rh_IREQ.Location = New System.Drawing.Point(743, 195)
        Me.Lb_Rh_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Rh_IREQ.Name = "Lb_Rh_IREQ"
        Me.Lb_Rh_IREQ.Size = New System.Drawing.Size(213, 28)
        Me.Lb_Rh_IREQ.TabIndex = 164
        Me.Lb_Rh_IREQ.Text = "Lb_Rh_IREQ"
        Me.Lb_Rh_IREQ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_Clo_IREQ
        '
        Me.Lb_Clo_IREQ.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Clo_IREQ.Location = New System.Drawing.Point(743, 74)
        Me.Lb_Clo_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Clo_IREQ.Name = "Lb_Clo_IREQ"
        Me.Lb_Clo_IREQ.Size = New System.Drawing.Size(182, 28)
        Me.Lb_Clo_IREQ.TabIndex = 188
        Me.Lb_Clo_IREQ.Text = "Lb_Clo_IREQ"
        Me.Lb_Clo_IREQ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_Met_IREQ
        '
        Me.Lb_Met_IREQ.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Met_IREQ.Location = New System.Drawing.Point(743, 134)
        Me.Lb_Met_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Met_IREQ.Name = "Lb_Met_IREQ"
        Me.Lb_Met_IREQ.Size = New System.Drawing.Size(213, 28)
        Me.Lb_Met_IREQ.TabIndex = 186
        Me.Lb_Met_IREQ.Text = "Lb_Met_IREQ"
        Me.Lb_Met_IREQ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tp_RT
        '
        Me.Tp_RT.Controls.Add(Me.LbMin_Clo_RT)
        Me.Tp_RT.Controls.Add(Me.LbMin_Rh_RT)
        Me.Tp_RT.Controls.Add(Me.LbMin_Met_RT)
        Me.Tp_RT.Controls.Add(Me.TableLayoutPanel4)
        Me.Tp_RT.Controls.Add(Me.Button1)
        Me.Tp_RT.Controls.Add(Me.LbTitle_RT)
        Me.Tp_RT.Controls.Add(Me.LbMin_Va_RT)
        Me.Tp_RT.Controls.Add(Me.LbMin_Tmr_RT)
        Me.Tp_RT.Controls.Add(Me.LbMin_Ta_RT)
        Me.Tp_RT.Controls.Add(Me.LbMax_Va_RT)
        Me.Tp_RT.Controls.Add(Me.LbMax_Tmr_RT)
        Me.Tp_RT.Controls.Add(Me.LbMax_Ta_RT)
        Me.Tp_RT.Controls.Add(Me.Tb_Va_RT)
        Me.Tp_RT.Controls.Add(Me.Tbar_Va_RT)
        Me.Tp_RT.Controls.Add(Me.Tb_Tmr_RT)
        Me.Tp_RT.Controls.Add(Me.Tb_Ta_RT)
        Me.Tp_RT.Controls.Add(Me.Tbar_Ta_RT)
        Me.Tp_RT.Controls.Add(Me.Tbar_Tmr_RT)
        Me.Tp_RT.Controls.Add(Me.Tb_Rh_RT)
        Me.Tp_RT.Controls.Add(Me.LbUm_Rh_RT)
        Me.Tp_RT.Controls.Add(Me.LbMax_Rh_RT)
        Me.Tp_RT.Controls.Add(Me.CbUm_Va_RT)
        Me.Tp_RT.Controls.Add(Me.Lb_Va_RT)
        Me.Tp_RT.Controls.Add(Me.Tbar_Rh_RT)
        Me.Tp_RT.Controls.Add(Me.Tb_Met_RT)
        Me.Tp_RT.Controls.Add(Me.Tb_Clo_RT)
        Me.Tp_RT.Controls.Add(Me.LbMax_Met_RT)
        Me.Tp_RT.Controls.Add(Me.LbMax_Clo_RT)
        Me.Tp_RT.Controls.Add(Me.Tbar_Clo_RT)
        Me.Tp_RT.Controls.Add(Me.CbUm_Clo_RT)
        Me.Tp_RT.Controls.Add(Me.CbUm_Met_RT)
        Me.Tp_RT.Controls.Add(Me.Tbar_Met_RT)
        Me.Tp_RT.Controls.Add(Me.CbUm_Ta_RT)
        Me.Tp_RT.Controls.Add(Me.CbUm_Tmr_RT)
        Me.Tp_RT.Controls.Add(Me.Lb_Ta_RT)
        Me.Tp_RT.Controls.Add(Me.Lb_Tmr_RT)
        Me.Tp_RT.Controls.Add(Me.Lb_Rh_RT)
        Me.Tp_RT.Controls.Add(Me.Lb_Clo_RT)
        Me.Tp_RT.Controls.Add(Me.Lb_Met_RT)
        Me.Tp_RT.Location = New System.Drawing.Point(4, 25)
        Me.Tp_RT.Name = "Tp_RT"
        Me.Tp_RT.Padding = New System.Windows.Forms.Padding(3)
        Me.Tp_RT.Size = New System.Drawing.Size(1274, 554)
        Me.Tp_RT.TabIndex = 1
        Me.Tp_RT.Text = "Tp_RT"
        Me.Tp_RT.UseVisualStyleBackColor = True
        '
        'LbMin_Clo_RT
        '
        Me.LbMin_Clo_RT.AutoSize = True
        Me.LbMin_Clo_RT.Location = New System.Drawing.Point(929, 80)
        Me.LbMin_Clo_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMin_Clo_RT.Name = "LbMin_Clo_RT"
        Me.LbMin_Clo_RT.Size = New System.Drawing.Size(101, 17)
        Me.LbMin_Clo_RT.TabIndex = 229
        Me.LbMin_Clo_RT.Text = "LbMin_Clo_RT"
        '
        'LbMin_Rh_RT
        '
        Me.LbMin_Rh_RT.AutoSize = True
        Me.LbMin_Rh_RT.Location = New System.Drawing.Point(929, 201)
        Me.LbMin_Rh_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMin_Rh_RT.Name = "LbMin_Rh_RT"
        Me.LbMin_Rh_RT.Size = New System.Drawing.Size(99, 17)
        Me.LbMin_Rh_RT.TabIndex = 215
        Me.LbMin_Rh_RT.Text = "LbMin_Rh_RT"
        '
        'LbMin_Met_RT
        '
        Me.LbMin_Met_RT.AutoSize = True
        Me.LbMin_Met_RT.Location = New System.Drawing.Point(929, 140)
        Me.LbMin_Met_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMin_Met_RT.Name = "LbMin_Met_RT"
        Me.LbMin_Met_RT.Size = New System.Drawing.Size(104, 17)
        Me.LbMin_Met_RT.TabIndex = 232
        Me.LbMin_Met_RT.Text = "LbMin_Met_RT"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel4.ColumnCount = 5
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.10875!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.46607!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.27801!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.LbText_RT, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.LbName_RT, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.LbNeutral_RT, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LbVal_RT, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.LbUm_RT, 3, 1)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(18, 280)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(1224, 94)
        Me.TableLayoutPanel4.TabIndex = 236
        '
        'LbText_RT
        '
        Me.LbText_RT.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LbText_RT.AutoSize = True
        Me.LbText_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbText_RT.Location = New System.Drawing.Point(274, 61)
        Me.LbText_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbText_RT.Name = "LbText_RT"
        Me.LbText_RT.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LbText_RT.Size = New System.Drawing.Size(78, 17)
        Me.LbText_RT.TabIndex = 237
        Me.LbText_RT.Text = "LbText_RT"
        Me.LbText_RT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbName_RT
        '
        Me.LbName_RT.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbName_RT.AutoSize = True
        Me.LbName_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LbName_RT.Location = New System.Drawing.Point(361, 61)
        Me.LbName_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbName_RT.Name = "LbName_RT"
        Me.LbName_RT.Size = New System.Drawing.Size(119, 17)
        Me.LbName_RT.TabIndex = 240
        Me.LbName_RT.Text = "LbName_RT"
        Me.LbName_RT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbNeutral_RT
        '
        Me.LbNeutral_RT.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbNeutral_RT.AutoSize = True
        Me.LbNeutral_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbNeutral_RT.Location = New System.Drawing.Point(489, 15)
        Me.LbNeutral_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbNeutral_RT.Name = "LbNeutral_RT"
        Me.LbNeutral_RT.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LbNeutral_RT.Size = New System.Drawing.Size(239, 17)
        Me.LbNeutral_RT.TabIndex = 203
        Me.LbNeutral_RT.Text = "LbNeutral_RT"
        Me.LbNeutral_RT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbVal_RT
        '
        Me.LbVal_RT.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbVal_RT.AutoSize = True
        Me.LbVal_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LbVal_RT.ForeColor = System.Drawing.Color.Red
        Me.LbVal_RT.Location = New System.Drawing.Point(489, 61)
        Me.LbVal_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbVal_RT.Name = "LbVal_RT"
        Me.LbVal_RT.Size = New System.Drawing.Size(239, 17)
        Me.LbVal_RT.TabIndex = 238
        Me.LbVal_RT.Text = "LbVal_RT"
        Me.LbVal_RT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbUm_RT
        '
        Me.LbUm_RT.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LbUm_RT.AutoSize = True
        Me.LbUm_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbUm_RT.Location = New System.Drawing.Point(737, 61)
        Me.LbUm_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbUm_RT.Name = "LbUm_RT"
        Me.LbUm_RT.Size = New System.Drawing.Size(72, 17)
        Me.LbUm_RT.TabIndex = 241
        Me.LbUm_RT.Text = "LbUm_RT"
        Me.LbUm_RT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Image = My.Resources.Resources.ok_green_32
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(18, 480)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(230, 50)
        Me.Button1.TabIndex = 235
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'LbTitle_RT
        '
        Me.LbTitle_RT.BackColor = System.Drawing.Color.White
        Me.LbTitle_RT.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbTitle_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbTitle_RT.Location = New System.Drawing.Point(3, 3)
        Me.LbTitle_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbTitle_RT.Name = "LbTitle_RT"
        Me.LbTitle_RT.Size = New System.Drawing.Size(1268, 25)
        Me.LbTitle_RT.TabIndex = 198
        Me.LbTitle_RT.Text = "LbTitle_RT"
        Me.LbTitle_RT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbMin_Va_RT
        '
        Me.LbMin_Va_RT.AutoSize = True
        Me.LbMin_Va_RT.Location = New System.Drawing.Point(272, 201)
        Me.LbMin_Va_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMin_Va_RT.Name = "LbMin_Va_RT"
        Me.LbMin_Va_RT.Size = New System.Drawing.Size(98, 17)
        Me.LbMin_Va_RT.TabIndex = 217
        Me.LbMin_Va_RT.Text = "LbMin_Va_RT"
        '
        'LbMin_Tmr_RT
        '
        Me.LbMin_Tmr_RT.AutoSize = True
        Me.LbMin_Tmr_RT.Location = New System.Drawing.Point(272, 140)
        Me.LbMin_Tmr_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMin_Tmr_RT.Name = "LbMin_Tmr_RT"
        Me.LbMin_Tmr_RT.Size = New System.Drawing.Size(106, 17)
        Me.LbMin_Tmr_RT.TabIndex = 213
        Me.LbMin_Tmr_RT.Text = "LbMin_Tmr_RT"
        '
        'LbMin_Ta_RT
        '
        Me.LbMin_Ta_RT.AutoSize = True
        Me.LbMin_Ta_RT.Location = New System.Drawing.Point(272, 80)
        Me.LbMin_Ta_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMin_Ta_RT.Name = "LbMin_Ta_RT"
        Me.LbMin_Ta_RT.Size = New System.Drawing.Size(98, 17)
        Me.LbMin_Ta_RT.TabIndex = 209
        Me.LbMin_Ta_RT.Text = "LbMin_Ta_RT"
        '
        'LbMax_Va_RT
        '
        Me.LbMax_Va_RT.AutoSize = True
        Me.LbMax_Va_RT.Location = New System.Drawing.Point(445, 201)
        Me.LbMax_Va_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMax_Va_RT.Name = "LbMax_Va_RT"
        Me.LbMax_Va_RT.Size = New System.Drawing.Size(101, 17)
        Me.LbMax_Va_RT.TabIndex = 218
        Me.LbMax_Va_RT.Text = "LbMax_Va_RT"
        '
        'LbMax_Tmr_RT
        '
        Me.LbMax_Tmr_RT.AutoSize = True
        Me.LbMax_Tmr_RT.Location = New System.Drawing.Point(445, 140)
        Me.LbMax_Tmr_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMax_Tmr_RT.Name = "LbMax_Tmr_RT"
        Me.LbMax_Tmr_RT.Size = New System.Drawing.Size(109, 17)
        Me.LbMax_Tmr_RT.TabIndex = 214
        Me.LbMax_Tmr_RT.Text = "LbMax_Tmr_RT"
        '
        'LbMax_Ta_RT
        '
        Me.LbMax_Ta_RT.AutoSize = True
        Me.LbMax_Ta_RT.Location = New System.Drawing.Point(445, 80)
        Me.LbMax_Ta_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMax_Ta_RT.Name = "LbMax_Ta_RT"
        Me.LbMax_Ta_RT.Size = New System.Drawing.Size(101, 17)
        Me.LbMax_Ta_RT.TabIndex = 212
        Me.LbMax_Ta_RT.Text = "LbMax_Ta_RT"
        '
        'Tb_Va_RT
        '
        Me.Tb_Va_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_Va_RT.Location = New System.Drawing.Point(328, 195)
        Me.Tb_Va_RT.Margin = New System.Windows.Forms.Padding(4)
        Me.Tb_Va_RT.MaxLength = 8
        Me.Tb_Va_RT.Name = "Tb_Va_RT"
        Me.Tb_Va_RT.Size = New System.Drawing.Size(92, 23)
        Me.Tb_Va_RT.TabIndex = 204
        Me.Tb_Va_RT.Tag = "10"
        Me.Tb_Va_RT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tbar_Va_RT
        '
        Me.Tbar_Va_RT.AutoSize = False
        Me.Tbar_Va_RT.BackColor = System.Drawing.Color.White
        Me.Tbar_Va_RT.Location = New System.Drawing.Point(276, 209)
        Me.Tbar_Va_RT.Margin = New System.Windows.Forms.Padding(4)
        Me.Tbar_Va_RT.Maximum = 700
        Me.Tbar_Va_RT.Minimum = -300
        Me.Tbar_Va_RT.Name = "Tbar_Va_RT"
        Me.Tbar_Va_RT.Size = New System.Drawing.Size(199, 49)
        Me.Tbar_Va_RT.TabIndex = 221
        Me.Tbar_Va_RT.Tag = "15"
        Me.Tbar_Va_RT.TickFrequency = 1000
        Me.Tbar_Va_RT.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'Tb_Tmr_RT
        '
        Me.Tb_Tmr_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_Tmr_RT.Location = New System.Drawing.Point(328, 134)
        Me.Tb_Tmr_RT.Margin = New System.Windows.Forms.Padding(4)
        Me.Tb_Tmr_RT.MaxLength = 8
        Me.Tb_Tmr_RT.Name = "Tb_Tmr_RT"
        Me.Tb_Tmr_RT.Size = New System.Drawing.Size(92, 23)
        Me.Tb_Tmr_RT.TabIndex = 200
        Me.Tb_Tmr_RT.Tag = "4"
        Me.Tb_Tmr_RT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tb_Ta_RT
        '
        Me.Tb_Ta_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_Ta_RT.Location = New System.Drawing.Point(328, 74)
        Me.Tb_Ta_RT.Margin = New System.Windows.Forms.Padding(4)
        Me.Tb_Ta_RT.MaxLength = 8
        Me.Tb_Ta_RT.Name = "Tb_Ta_RT"
        Me.Tb_Ta_RT.Size = New System.Drawing.Size(92, 23)
        Me.Tb_Ta_RT.TabIndex = 206
        Me.Tb_Ta_RT.Tag = "1"
        Me.Tb_Ta_RT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tbar_Ta_RT
        '
        Me.Tbar_Ta_RT.AutoSize = False
        Me.Tbar_Ta_RT.BackColor = System.Drawing.Color.White
        Me.Tbar_Ta_RT.Location = New System.Drawing.Point(276, 89)
        Me.Tbar_Ta_RT.Margin = New System.Windows.Forms.Padding(4)
        Me.Tbar_Ta_RT.Maximum = 700
        Me.Tbar_Ta_RT.Minimum = -300
        Me.Tbar_Ta_RT.Name = "Tbar_Ta_RT"
        Me.Tbar_Ta_RT.Size = New System.Drawing.Size(199, 49)
        Me.Tbar_Ta_RT.TabIndex = 211
        Me.Tbar_Ta_RT.Tag = "3"
        Me.Tbar_Ta_RT.TickFrequency = 1000
        Me.Tbar_Ta_RT.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'Tbar_Tmr_RT
        '
        Me.Tbar_Tmr_RT.AutoSize = False
        Me.Tbar_Tmr_RT.BackColor = System.Drawing.Color.White
        Me.Tbar_Tmr_RT.Location = New System.Drawing.Point(276, 149)
        Me.Tbar_Tmr_RT.Margin = New System.Windows.Forms.Padding(4)
        Me.Tbar_Tmr_RT.Maximum = 700
        Me.Tbar_Tmr_RT.Minimum = -300
        Me.Tbar_Tmr_RT.Name = "Tbar_Tmr_RT"
        Me.Tbar_Tmr_RT.Size = New System.Drawing.Size(199, 52)
        Me.Tbar_Tmr_RT.TabIndex = 219
        Me.Tbar_Tmr_RT.Tag = "6"
        Me.Tbar_Tmr_RT.TickFrequency = 1000
        Me.Tbar_Tmr_RT.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'Tb_Rh_RT
        '
        Me.Tb_Rh_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_Rh_RT.Location = New System.Drawing.Point(985, 195)
        Me.Tb_Rh_RT.Margin = New System.Windows.Forms.Padding(4)
        Me.Tb_Rh_RT.MaxLength = 8
        Me.Tb_Rh_RT.Name = "Tb_Rh_RT"
        Me.Tb_Rh_RT.Size = New System.Drawing.Size(92, 23)
        Me.Tb_Rh_RT.TabIndex = 202
        Me.Tb_Rh_RT.Tag = "7"
        Me.Tb_Rh_RT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LbUm_Rh_RT
        '
        Me.LbUm_Rh_RT.AutoSize = True
        Me.LbUm_Rh_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbUm_Rh_RT.ForeColor = System.Drawing.Color.Black
        Me.LbUm_Rh_RT.Location = New System.Drawing.Point(1153, 201)
        Me.LbUm_Rh_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbUm_Rh_RT.Name = "LbUm_Rh_RT"
        Me.LbUm_Rh_RT.Size = New System.Drawing.Size(98, 17)
        Me.LbUm_Rh_RT.TabIndex = 222
        Me.LbUm_Rh_RT.Text = "LbUm_Rh_RT"
        Me.LbUm_Rh_RT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbMax_Rh_RT
        '
        Me.LbMax_Rh_RT.AutoSize = True
        Me.LbMax_Rh_RT.Location = New System.Drawing.Point(1103, 201)
        Me.LbMax_Rh_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMax_Rh_RT.Name = "LbMax_Rh_RT"
        Me.LbMax_Rh_RT.Size = New System.Drawing.Size(102, 17)
        Me.LbMax_Rh_RT.TabIndex = 216
        Me.LbMax_Rh_RT.Text = "LbMax_Rh_RT"
        '
        'CbUm_Va_RT
        '
        Me.CbUm_Va_RT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbUm_Va_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CbUm_Va_RT.FormattingEnabled = True
        Me.CbUm_Va_RT.Location = New System.Drawing.Point(512, 195)
        Me.CbUm_Va_RT.Margin = New System.Windows.Forms.Padding(4)
        Me.CbUm_Va_RT.Name = "CbUm_Va_RT"
        Me.CbUm_Va_RT.Size = New System.Drawing.Size(93, 23)
        Me.CbUm_Va_RT.TabIndex = 210
        Me.CbUm_Va_RT.Tag = "55"
        '
        'Lb_Va_RT
        '
        Me.Lb_Va_RT.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Va_RT.Location = New System.Drawing.Point(15, 195)
        Me.Lb_Va_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Va_RT.Name = "Lb_Va_RT"
        Me.Lb_Va_RT.Size = New System.Drawing.Size(295, 28)
        Me.Lb_Va_RT.TabIndex = 203
        Me.Lb_Va_RT.Text = "Lb_Va_RT"
        Me.Lb_Va_RT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tbar_Rh_RT
        '
        Me.Tbar_Rh_RT.AutoSize = False
        Me.Tbar_Rh_RT.BackColor = System.Drawing.Color.White
        Me.Tbar_Rh_RT.Location = New System.Drawing.Point(933, 209)
        Me.Tbar_Rh_RT.Margin = New System.Windows.Forms.Padding(4)
        Me.Tbar_Rh_RT.Maximum = 700
        Me.Tbar_Rh_RT.Minimum = -300
        Me.Tbar_Rh_RT.Name = "Tbar_Rh_RT"
        Me.Tbar_Rh_RT.Size = New System.Drawing.Size(199, 48)
        Me.Tbar_Rh_RT.TabIndex = 220
        Me.Tbar_Rh_RT.Tag = "9"
        Me.Tbar_Rh_RT.TickFrequency = 1000
        Me.Tbar_Rh_RT.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'Tb_Met_RT
        '
        Me.Tb_Met_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_Met_RT.Location = New System.Drawing.Point(985, 134)
        Me.Tb_Met_RT.Margin = New System.Windows.Forms.Padding(4)
        Me.Tb_Met_RT.MaxLength = 8
        Me.Tb_Met_RT.Name = "Tb_Met_RT"
        Me.Tb_Met_RT.Size = New System.Drawing.Size(92, 23)
        Me.Tb_Met_RT.TabIndex = 224
        Me.Tb_Met_RT.Tag = "4"
        Me.Tb_Met_RT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tb_Clo_RT
        '
        Me.Tb_Clo_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_Clo_RT.Location = New System.Drawing.Point(985, 74)
        Me.Tb_Clo_RT.Margin = New System.Windows.Forms.Padding(4)
        Me.Tb_Clo_RT.MaxLength = 8
        Me.Tb_Clo_RT.Name = "Tb_Clo_RT"
        Me.Tb_Clo_RT.Size = New System.Drawing.Size(92, 23)
        Me.Tb_Clo_RT.TabIndex = 226
        Me.Tb_Clo_RT.Tag = "1"
        Me.Tb_Clo_RT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LbMax_Met_RT
        '
        Me.LbMax_Met_RT.AutoSize = True
        Me.LbMax_Met_RT.Location = New System.Drawing.Point(1103, 140)
        Me.LbMax_Met_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMax_Met_RT.Name = "LbMax_Met_RT"
        Me.LbMax_Met_RT.Size = New System.Drawing.Size(107, 17)
        Me.LbMax_Met_RT.TabIndex = 233
        Me.LbMax_Met_RT.Text = "LbMax_Met_RT"
        '
        'LbMax_Clo_RT
        '
        Me.LbMax_Clo_RT.AutoSize = True
        Me.LbMax_Clo_RT.Location = New System.Drawing.Point(1103, 80)
        Me.LbMax_Clo_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMax_Clo_RT.Name = "LbMax_Clo_RT"
        Me.LbMax_Clo_RT.Size = New System.Drawing.Size(104, 17)
        Me.LbMax_Clo_RT.TabIndex = 231
        Me.LbMax_Clo_RT.Text = "LbMax_Clo_RT"
        '
        'Tbar_Clo_RT
        '
        Me.Tbar_Clo_RT.AutoSize = False
        Me.Tbar_Clo_RT.BackColor = System.Drawing.Color.White
        Me.Tbar_Clo_RT.Location = New System.Drawing.Point(933, 89)
        Me.Tbar_Clo_RT.Margin = New System.Windows.Forms.Padding(4)
        Me.Tbar_Clo_RT.Maximum = 700
        Me.Tbar_Clo_RT.Minimum = -300
        Me.Tbar_Clo_RT.Name = "Tbar_Clo_RT"
        Me.Tbar_Clo_RT.Size = New System.Drawing.Size(199, 49)
        Me.Tbar_Clo_RT.TabIndex = 230
        Me.Tbar_Clo_RT.Tag = "3"
        Me.Tbar_Clo_RT.TickFrequency = 1000
        Me.Tbar_Clo_RT.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'CbUm_Clo_RT
        '
        Me.CbUm_Clo_RT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbUm_Clo_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CbUm_Clo_RT.FormattingEnabled = True
        Me.CbUm_Clo_RT.Location = New System.Drawing.Point(1157, 74)
        Me.CbUm_Clo_RT.Margin = New System.Windows.Forms.Padding(4)
        Me.CbUm_Clo_RT.Name = "CbUm_Clo_RT"
        Me.CbUm_Clo_RT.Size = New System.Drawing.Size(85, 23)
        Me.CbUm_Clo_RT.TabIndex = 228
        Me.CbUm_Clo_RT.Tag = "2"
        '
        'CbUm_Met_RT
        '
        Me.CbUm_Met_RT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbUm_Met_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CbUm_Met_RT.FormattingEnabled = True
        Me.CbUm_Met_RT.Location = New System.Drawing.Point(1157, 134)
        Me.CbUm_Met_RT.Margin = New System.Windows.Forms.Padding(4)
        Me.CbUm_Met_RT.Name = "CbUm_Met_RT"
        Me.CbUm_Met_RT.Size = New System.Drawing.Size(85, 23)
        Me.CbUm_Met_RT.TabIndex = 227
        Me.CbUm_Met_RT.Tag = "5"
        '
        'Tbar_Met_RT
        '
        Me.Tbar_Met_RT.AutoSize = False
        Me.Tbar_Met_RT.BackColor = System.Drawing.Color.White
        Me.Tbar_Met_RT.Location = New System.Drawing.Point(933, 149)
        Me.Tbar_Met_RT.Margin = New System.Windows.Forms.Padding(4)
        Me.Tbar_Met_RT.Maximum = 700
        Me.Tbar_Met_RT.Minimum = -300
        Me.Tbar_Met_RT.Name = "Tbar_Met_RT"
        Me.Tbar_Met_RT.Size = New System.Drawing.Size(199, 52)
        Me.Tbar_Met_RT.TabIndex = 234
        Me.Tbar_Met_RT.Tag = "6"
        Me.Tbar_Met_RT.TickFrequency = 1000
        Me.Tbar_Met_RT.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'CbUm_Ta_RT
        '
        Me.CbUm_Ta_RT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbUm_Ta_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CbUm_Ta_RT.FormattingEnabled = True
        Me.CbUm_Ta_RT.Location = New System.Drawing.Point(512, 74)
        Me.CbUm_Ta_RT.Margin = New System.Windows.Forms.Padding(4)
        Me.CbUm_Ta_RT.Name = "CbUm_Ta_RT"
        Me.CbUm_Ta_RT.Size = New System.Drawing.Size(93, 23)
        Me.CbUm_Ta_RT.TabIndex = 208
        Me.CbUm_Ta_RT.Tag = "2"
        '
        'CbUm_Tmr_RT
        '
        Me.CbUm_Tmr_RT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbUm_Tmr_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CbUm_Tmr_RT.FormattingEnabled = True
        Me.CbUm_Tmr_RT.Location = New System.Drawing.Point(512, 134)
        Me.CbUm_Tmr_RT.Margin = New System.Windows.Forms.Padding(4)
        Me.CbUm_Tmr_RT.Name = "CbUm_Tmr_RT"
        Me.CbUm_Tmr_RT.Size = New System.Drawing.Size(93, 23)
        Me.CbUm_Tmr_RT.TabIndex = 207
        Me.CbUm_Tmr_RT.Tag = "5"
        '
        'Lb_Ta_RT
        '
        Me.Lb_Ta_RT.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Ta_RT.Location = New System.Drawing.Point(15, 74)
        Me.Lb_Ta_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Ta_RT.Name = "Lb_Ta_RT"
        Me.Lb_Ta_RT.Size = New System.Drawing.Size(295, 28)
        Me.Lb_Ta_RT.TabIndex = 205
        Me.Lb_Ta_RT.Text = "Lb_Ta_RT"
        Me.Lb_Ta_RT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_Tmr_RT
        '
        Me.Lb_Tmr_RT.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Tmr_RT.Location = New System.Drawing.Point(15, 134)
        Me.Lb_Tmr_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Tmr_RT.Name = "Lb_Tmr_RT"
        Me.Lb_Tmr_RT.Size = New System.Drawing.Size(295, 28)
        Me.Lb_Tmr_RT.TabIndex = 199
        Me.Lb_Tmr_RT.Text = "Lb_Tmr_RT"
        Me.Lb_Tmr_RT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_Rh_RT
        '
        Me.Lb_Rh_RT.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Rh_RT.Location = New System.Drawing.Point(743, 195)
        Me.Lb_Rh_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Rh_RT.Name = "Lb_Rh_RT"
        Me.Lb_Rh_RT.Size = New System.Drawing.Size(213, 28)
        Me.Lb_Rh_RT.TabIndex = 201
        Me.Lb_Rh_RT.Text = "Lb_Rh_RT"
        Me.Lb_Rh_RT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_Clo_RT
        '
        Me.Lb_Clo_RT.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Clo_RT.Location = New System.Drawing.Point(743, 74)
        Me.Lb_Clo_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Clo_RT.Name = "Lb_Clo_RT"
        Me.Lb_Clo_RT.Size = New System.Drawing.Size(213, 28)
        Me.Lb_Clo_RT.TabIndex = 225
        Me.Lb_Clo_RT.Text = "Lb_Clo_RT"
        Me.Lb_Clo_RT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_Met_RT
        '
        Me.Lb_Met_RT.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Met_RT.Location = New System.Drawing.Point(743, 134)
        Me.Lb_Met_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Met_RT.Name = "Lb_Met_RT"
        Me.Lb_Met_RT.Size = New System.Drawing.Size(213, 28)
        Me.Lb_Met_RT.TabIndex = 223
        Me.Lb_Met_RT.Text = "Lb_Met_RT"
        Me.Lb_Met_RT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tp_twc
        '
        Me.Tp_twc.Controls.Add(Me.TableLayoutPanel5)
        Me.Tp_twc.Controls.Add(Me.Button2)
        Me.Tp_twc.Controls.Add(Me.LbTitle_twc)
        Me.Tp_twc.Controls.Add(Me.LbMin_Va_twc)
        Me.Tp_twc.Controls.Add(Me.LbMin_Ta_twc)
        Me.Tp_twc.Controls.Add(Me.LbMax_Va_twc)
        Me.Tp_twc.Controls.Add(Me.LbMax_Ta_twc)
        Me.Tp_twc.Controls.Add(Me.Tb_Va_twc)
        Me.Tp_twc.Controls.Add(Me.Tbar_Va_twc)
        Me.Tp_twc.Controls.Add(Me.Tb_Ta_twc)
        Me.Tp_twc.Controls.Add(Me.Tbar_Ta_twc)
        Me.Tp_twc.Controls.Add(Me.CbUm_Va_twc)
        Me.Tp_twc.Controls.Add(Me.Lb_Va_twc)
        Me.Tp_twc.Controls.Add(Me.CbUm_Ta_twc)
        Me.Tp_twc.Controls.Add(Me.Lb_Ta_twc)
        Me.Tp_twc.Location = New System.Drawing.Point(4, 25)
        Me.Tp_twc.Name = "Tp_twc"
        Me.Tp_twc.Padding = New System.Windows.Forms.Padding(3)
        Me.Tp_twc.Size = New System.Drawing.Size(1274, 554)
        Me.Tp_twc.TabIndex = 2
        Me.Tp_twc.Text = "Tp_twc"
        Me.Tp_twc.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel5.ColumnCount = 5
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.10875!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.46607!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.27801!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.LbUm_twc, 3, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.LbVal_twc, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.LbName_twc, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.LbText_twc, 0, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(18, 280)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(1224, 49)
        Me.TableLayoutPanel5.TabIndex = 241
        '
        'LbUm_twc
        '
        Me.LbUm_twc.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LbUm_twc.AutoSize = True
        Me.LbUm_twc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbUm_twc.Location = New System.Drawing.Point(737, 16)
        Me.LbUm_twc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbUm_twc.Name = "LbUm_twc"
        Me.LbUm_twc.Size = New System.Drawing.Size(73, 17)
        Me.LbUm_twc.TabIndex = 242
        Me.LbUm_twc.Text = "LbUm_twc"
        Me.LbUm_twc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbVal_twc
        '
        Me.LbVal_twc.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbVal_twc.AutoSize = True
        Me.LbVal_twc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LbVal_twc.ForeColor = System.Drawing.Color.Red
        Me.LbVal_twc.Location = New System.Drawing.Point(489, 16)
        Me.LbVal_twc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbVal_twc.Name = "LbVal_twc"
        Me.LbVal_twc.Size = New System.Drawing.Size(239, 17)
        Me.LbVal_twc.TabIndex = 173
        Me.LbVal_twc.Text = "LbVal_twc"
        Me.LbVal_twc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbName_twc
        '
        Me.LbName_twc.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbName_twc.AutoSize = True
        Me.LbName_twc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LbName_twc.Location = New System.Drawing.Point(361, 16)
        Me.LbName_twc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbName_twc.Name = "LbName_twc"
        Me.LbName_twc.Size = New System.Drawing.Size(119, 17)
        Me.LbName_twc.TabIndex = 172
        Me.LbName_twc.Text = "LbName_twc"
        Me.LbName_twc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbText_twc
        '
        Me.LbText_twc.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbText_twc.AutoSize = True
        Me.LbText_twc.BackColor = System.Drawing.Color.Transparent
        Me.LbText_twc.Location = New System.Drawing.Point(5, 16)
        Me.LbText_twc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbText_twc.Name = "LbText_twc"
        Me.LbText_twc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LbText_twc.Size = New System.Drawing.Size(347, 17)
        Me.LbText_twc.TabIndex = 202
        Me.LbText_twc.Text = "LbText_twc"
        Me.LbText_twc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Image = My.Resources.Resources.ok_green_32
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(18, 480)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(230, 50)
        Me.Button2.TabIndex = 240
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'LbTitle_twc
        '
        Me.LbTitle_twc.BackColor = System.Drawing.Color.White
        Me.LbTitle_twc.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbTitle_twc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbTitle_twc.Location = New System.Drawing.Point(3, 3)
        Me.LbTitle_twc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbTitle_twc.Name = "LbTitle_twc"
        Me.LbTitle_twc.Size = New System.Drawing.Size(1268, 25)
        Me.LbTitle_twc.TabIndex = 203
        Me.LbTitle_twc.Text = "LbTitle_twc"
        Me.LbTitle_twc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbMin_Va_twc
        '
        Me.LbMin_Va_twc.AutoSize = True
        Me.LbMin_Va_twc.Location = New System.Drawing.Point(272, 140)
        Me.LbMin_Va_twc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMin_Va_twc.Name = "LbMin_Va_twc"
        Me.LbMin_Va_twc.Size = New System.Drawing.Size(99, 17)
        Me.LbMin_Va_twc.TabIndex = 222
        Me.LbMin_Va_twc.Text = "LbMin_Va_twc"
        '
        'LbMin_Ta_twc
        '
        Me.LbMin_Ta_twc.AutoSize = True
        Me.LbMin_Ta_twc.Location = New System.Drawing.Point(272, 80)
        Me.LbMin_Ta_twc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMin_Ta_twc.Name = "LbMin_Ta_twc"
        Me.LbMin_Ta_twc.Size = New System.Drawing.Size(99, 17)
        Me.LbMin_Ta_twc.TabIndex = 214
        Me.LbMin_Ta_twc.Text = "LbMin_Ta_twc"
        '
        'LbMax_Va_twc
        '
        Me.LbMax_Va_twc.AutoSize = True
        Me.LbMax_Va_twc.Location = New System.Drawing.Point(445, 140)
        Me.LbMax_Va_twc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMax_Va_twc.Name = "LbMax_Va_twc"
        Me.LbMax_Va_twc.Size = New System.Drawing.Size(102, 17)
        Me.LbMax_Va_twc.TabIndex = 223
        Me.LbMax_Va_twc.Text = "LbMax_Va_twc"
        '
        'LbMax_Ta_twc
        '
        Me.LbMax_Ta_twc.AutoSize = True
        Me.LbMax_Ta_twc.Location = New System.Drawing.Point(445, 80)
        Me.LbMax_Ta_twc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMax_Ta_twc.Name = "LbMax_Ta_twc"
        Me.LbMax_Ta_twc.Size = New System.Drawing.Size(102, 17)
        Me.LbMax_Ta_twc.TabIndex = 217
        Me.LbMax_Ta_twc.Text = "LbMax_Ta_twc"
        '
        'Tb_Va_twc
        '
        Me.Tb_Va_twc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_Va_twc.Location = New System.Drawing.Point(328, 134)
        Me.Tb_Va_twc.Margin = New System.Windows.Forms.Padding(4)
        Me.Tb_Va_twc.MaxLength = 8
        Me.Tb_Va_twc.Name = "Tb_Va_twc"
        Me.Tb_Va_twc.Size = New System.Drawing.Size(92, 23)
        Me.Tb_Va_twc.TabIndex = 209
        Me.Tb_Va_twc.Tag = "10"
        Me.Tb_Va_twc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tbar_Va_twc
        '
        Me.Tbar_Va_twc.AutoSize = False
        Me.Tbar_Va_twc.BackColor = System.Drawing.Color.White
        Me.Tbar_Va_twc.Location = New System.Drawing.Point(276, 148)
        Me.Tbar_Va_twc.Margin = New System.Windows.Forms.Padding(4)
        Me.Tbar_Va_twc.Maximum = 700
        Me.Tbar_Va_twc.Minimum = -300
        Me.Tbar_Va_twc.Name = "Tbar_Va_twc"
        Me.Tbar_Va_twc.Size = New System.Drawing.Size(199, 49)
        Me.Tbar_Va_twc.TabIndex = 226
        Me.Tbar_Va_twc.Tag = "15"
        Me.Tbar_Va_twc.TickFrequency = 1000
        Me.Tbar_Va_twc.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'Tb_Ta_twc
        '
        Me.Tb_Ta_twc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_Ta_twc.Location = New System.Drawing.Point(328, 74)
        Me.Tb_Ta_twc.Margin = New System.Windows.Forms.Padding(4)
        Me.Tb_Ta_twc.MaxLength = 8
        Me.Tb_Ta_twc.Name = "Tb_Ta_twc"
        Me.Tb_Ta_twc.Size = New System.Drawing.Size(92, 23)
        Me.Tb_Ta_twc.TabIndex = 211
        Me.Tb_Ta_twc.Tag = "1"
        Me.Tb_Ta_twc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tbar_Ta_twc
        '
        Me.Tbar_Ta_twc.AutoSize = False
        Me.Tbar_Ta_twc.BackColor = System.Drawing.Color.White
        Me.Tbar_Ta_twc.Location = New System.Drawing.Point(276, 89)
        Me.Tbar_Ta_twc.Margin = New System.Windows.Forms.Padding(4)
        Me.Tbar_Ta_twc.Maximum = 700
        Me.Tbar_Ta_twc.Minimum = -300
        Me.Tbar_Ta_twc.Name = "Tbar_Ta_twc"
        Me.Tbar_Ta_twc.Size = New System.Drawing.Size(199, 49)
        Me.Tbar_Ta_twc.TabIndex = 216
        Me.Tbar_Ta_twc.Tag = "3"
        Me.Tbar_Ta_twc.TickFrequency = 1000
        Me.Tbar_Ta_twc.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'CbUm_Va_twc
        '
        Me.CbUm_Va_twc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbUm_Va_twc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CbUm_Va_twc.FormattingEnabled = True
        Me.CbUm_Va_twc.Location = New System.Drawing.Point(512, 134)
        Me.CbUm_Va_twc.Margin = New System.Windows.Forms.Padding(4)
        Me.CbUm_Va_twc.Name = "CbUm_Va_twc"
        Me.CbUm_Va_twc.Size = New System.Drawing.Size(93, 23)
        Me.CbUm_Va_twc.TabIndex = 215
        Me.CbUm_Va_twc.Tag = "55"
        '
        'Lb_Va_twc
        '
        Me.Lb_Va_twc.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Va_twc.Location = New System.Drawing.Point(15, 134)
        Me.Lb_Va_twc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Va_twc.Name = "Lb_Va_twc"
        Me.Lb_Va_twc.Size = New System.Drawing.Size(295, 28)
        Me.Lb_Va_twc.TabIndex = 208
        Me.Lb_Va_twc.Text = "Lb_Va_twc"
        Me.Lb_Va_twc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CbUm_Ta_twc
        '
        Me.CbUm_Ta_twc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbUm_Ta_twc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CbUm_Ta_twc.FormattingEnabled = True
        Me.CbUm_Ta_twc.Location = New System.Drawing.Point(512, 74)
        Me.CbUm_Ta_twc.Margin = New System.Windows.Forms.Padding(4)
        Me.CbUm_Ta_twc.Name = "CbUm_Ta_twc"
        Me.CbUm_Ta_twc.Size = New System.Drawing.Size(93, 23)
        Me.CbUm_Ta_twc.TabIndex = 213
        Me.CbUm_Ta_twc.Tag = "2"
        '
        'Lb_Ta_twc
        '
        Me.Lb_Ta_twc.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Ta_twc.Location = New System.Drawing.Point(15, 74)
        Me.Lb_Ta_twc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Ta_twc.Name = "Lb_Ta_twc"
        Me.Lb_Ta_twc.Size = New System.Drawing.Size(295, 28)
        Me.Lb_Ta_twc.TabIndex = 210
        Me.Lb_Ta_twc.Text = "Lb_Ta_twc"
        Me.Lb_Ta_twc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 641)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1282, 22)
        Me.StatusStrip1.TabIndex = 157
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton5, Me.ToolStripLabel1, Me.ToolStripLabel2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1282, 58)
        Me.ToolStrip1.TabIndex = 85
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.AccessibleName = ""
        Me.ToolStripButton2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ToolStripButton2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButton2.Image = My.Resources.Resources.folder_report_32
        Me.ToolStripButton2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(44, 55)
        Me.ToolStripButton2.Tag = ""
        Me.ToolStripButton2.Text = "open"
        Me.ToolStripButton2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.AccessibleName = ""
        Me.ToolStripButton3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ToolStripButton3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButton3.Image = My.Resources.Resources.floppy_disk_32
        Me.ToolStripButton3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(40, 55)
        Me.ToolStripButton3.Tag = ""
        Me.ToolStripButton3.Text = "save"
        Me.ToolStripButton3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.AccessibleName = ""
        Me.ToolStripButton5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton5.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ToolStripButton5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButton5.Image = My.Resources.Resources.door_exit_32
        Me.ToolStripButton5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(36, 55)
        Me.ToolStripButton5.Tag = ""
        Me.ToolStripButton5.Text = "esci"
        Me.ToolStripButton5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton5.ToolTipText = "Ambienti moderati"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel1.AutoSize = False
        Me.ToolStripLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripLabel1.BackgroundImage = My.Resources.Resources.LOGO_MiriLia_H57
        Me.ToolStripLabel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(0, 49)
        Me.ToolStripLabel1.Text = "ToolStripLabel1"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel2.AutoSize = False
        Me.ToolStripLabel2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripLabel2.BackgroundImage = My.Resources.Resources.galdetix_300x57_proporzioni
        Me.ToolStripLabel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripLabel2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.ToolStripLabel2.Image = My.Resources.Resources.galdetix_300x57_proporzioni
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(180, 50)
        Me.ToolStripLabel2.Text = "ToolStripLabel1"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Enabled = False
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(4, 9)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(73, 20)
        Me.Label38.TabIndex = 84
        Me.Label38.Text = "Label38"
        Me.Label38.Visible = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Enabled = False
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(4, 4)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(73, 20)
        Me.Label39.TabIndex = 83
        Me.Label39.Text = "Label39"
        Me.Label39.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "document"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'FormCalcolatriceFreddi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1282, 663)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FormCalcolatriceFreddi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FormCalcolatriceFreddi"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.Tp_IREQ.ResumeLayout(False)
        Me.Tp_IREQ.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.Tbar_Va_IREQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbar_Ta_IREQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbar_Tmr_IREQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbar_Rh_IREQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbar_Clo_IREQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbar_Met_IREQ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tp_RT.ResumeLayout(False)
        Me.Tp_RT.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.Tbar_Va_RT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbar_Ta_RT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbar_Tmr_RT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbar_Rh_RT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbar_Clo_RT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbar_Met_RT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tp_twc.ResumeLayout(False)
        Me.Tp_twc.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        CType(Me.Tbar_Va_twc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbar_Ta_twc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
