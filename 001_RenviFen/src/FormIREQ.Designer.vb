Partial Class FormIREQ
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormIREQ))
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Lb_val_WCI = New System.Windows.Forms.Label()
        Me.Lb_text_WCI = New System.Windows.Forms.Label()
        Me.Lb_sy_WCI = New System.Windows.Forms.Label()
        Me.Lb_sy_Ta = New System.Windows.Forms.Label()
        Me.Lb_sy_Tg = New System.Windows.Forms.Label()
        Me.Lb_sy_Tr = New System.Windows.Forms.Label()
        Me.Lb_sy_Va = New System.Windows.Forms.Label()
        Me.Lb_sy_RH = New System.Windows.Forms.Label()
        Me.Lb_text_Ta = New System.Windows.Forms.Label()
        Me.Lb_text_Tg = New System.Windows.Forms.Label()
        Me.Lb_text_Tr = New System.Windows.Forms.Label()
        Me.Lb_text_Va = New System.Windows.Forms.Label()
        Me.Lb_text_RH = New System.Windows.Forms.Label()
        Me.Lb_val_Ta = New System.Windows.Forms.Label()
        Me.Lb_val_Tg = New System.Windows.Forms.Label()
        Me.Lb_val_Tr = New System.Windows.Forms.Label()
        Me.Lb_val_Va = New System.Windows.Forms.Label()
        Me.Lb_val_RH = New System.Windows.Forms.Label()
        Me.Lb_data = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.DataGridViewStatistica = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label_6 = New System.Windows.Forms.Label()
        Me.TextBox_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Label_12 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label_13 = New System.Windows.Forms.Label()
        Me.L_14 = New System.Windows.Forms.Label()
        Me.Label_16 = New System.Windows.Forms.Label()
        Me.Label_5 = New System.Windows.Forms.Label()
        Me.L_12 = New System.Windows.Forms.Label()
        Me.Label_4 = New System.Windows.Forms.Label()
        Me.Label_30 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel_IREQ = New System.Windows.Forms.Panel()
        Me.LbTitle_IREQ = New System.Windows.Forms.Label()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.LbText_Dlim = New System.Windows.Forms.Label()
        Me.LbText_Iclr = New System.Windows.Forms.Label()
        Me.LbText_IREQ = New System.Windows.Forms.Label()
        Me.LbName_IREQ = New System.Windows.Forms.Label()
        Me.LbNeutralVal_IREQ = New System.Windows.Forms.Label()
        Me.LbName_Dlim = New System.Windows.Forms.Label()
        Me.LbUm_Dlim = New System.Windows.Forms.Label()
        Me.LbUm_IREQ = New System.Windows.Forms.Label()
        Me.LbUm_Iclr = New System.Windows.Forms.Label()
        Me.LbName_Iclr = New System.Windows.Forms.Label()
        Me.LbNeutralVal_Dlim = New System.Windows.Forms.Label()
        Me.LbMinVal_IREQ = New System.Windows.Forms.Label()
        Me.LbNeutralVal_Iclr = New System.Windows.Forms.Label()
        Me.LbMin_IREQ_Dlim = New System.Windows.Forms.Label()
        Me.LbMinVal_Iclr = New System.Windows.Forms.Label()
        Me.LbMinVal_Dlim = New System.Windows.Forms.Label()
        Me.LbNeutral_IREQ_Dlim = New System.Windows.Forms.Label()
        Me.Panel_RT = New System.Windows.Forms.Panel()
        Me.LbTitle_RT = New System.Windows.Forms.Label()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.LbText_RT = New System.Windows.Forms.Label()
        Me.LbName_RT = New System.Windows.Forms.Label()
        Me.LbNeutral_RT = New System.Windows.Forms.Label()
        Me.LbVal_RT = New System.Windows.Forms.Label()
        Me.LbUm_RT = New System.Windows.Forms.Label()
        Me.Rb_RT = New System.Windows.Forms.RadioButton()
        Me.Rb_IREQ = New System.Windows.Forms.RadioButton()
        Me.Label_87 = New System.Windows.Forms.Label()
        Me.Bt_report = New System.Windows.Forms.Button()
        Me.Bt_exit = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.DataGridViewStatistica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel_IREQ.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.Panel_RT.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.SuspendLayout()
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
        Me.TableLayoutPanel2.Controls.Add(Me.Label80, 2, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.Label79, 3, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.Label75, 4, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.Label74, 1, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.Label46, 0, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.Label45, 1, 15)
        Me.TableLayoutPanel2.Controls.Add(Me.Label42, 4, 15)
        Me.TableLayoutPanel2.Controls.Add(Me.Label41, 0, 15)
        Me.TableLayoutPanel2.Controls.Add(Me.Label24, 3, 15)
        Me.TableLayoutPanel2.Controls.Add(Me.Label86, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label85, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label84, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label83, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label82, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label21, 0, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.Label20, 0, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.Label19, 0, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.Label78, 1, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.Label18, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Label17, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label16, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label15, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label14, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label13, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label12, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 0, 1)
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
        Me.TableLayoutPanel2.Controls.Add(Me.Label39, 2, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.Label37, 2, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.Label35, 2, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.Label33, 2, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Label31, 2, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label29, 2, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label27, 2, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label40, 3, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.Label38, 3, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.Label36, 3, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.Label34, 3, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Label32, 3, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label30, 3, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label28, 3, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label26, 3, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 3, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label73, 4, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.Label71, 4, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.Label69, 4, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.Label67, 4, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Label65, 4, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label63, 4, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label61, 4, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label59, 4, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label57, 4, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label55, 4, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label53, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label51, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label23, 0, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.Label25, 0, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.Label76, 1, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.Label43, 2, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.Label47, 2, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.Label44, 3, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.Label48, 3, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.Label77, 4, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.Label81, 4, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.Label22, 2, 15)
        Me.TableLayoutPanel2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(4, 41)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 17
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(771, 485)
        Me.TableLayoutPanel2.TabIndex = 81
        Me.TableLayoutPanel2.Visible = False
        '
        'Label80
        '
        Me.Label80.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label80.ForeColor = System.Drawing.Color.Red
        Me.Label80.Location = New System.Drawing.Point(469, 458)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(59, 17)
        Me.Label80.TabIndex = 142
        Me.Label80.Text = "Label80"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label79
        '
        Me.Label79.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label79.ForeColor = System.Drawing.Color.Red
        Me.Label79.Location = New System.Drawing.Point(563, 458)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(59, 17)
        Me.Label79.TabIndex = 143
        Me.Label79.Text = "Label79"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label75
        '
        Me.Label75.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label75.Location = New System.Drawing.Point(631, 458)
        Me.Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(59, 17)
        Me.Label75.TabIndex = 174
        Me.Label75.Text = "Label75"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label74.Location = New System.Drawing.Point(355, 458)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(66, 17)
        Me.Label74.TabIndex = 171
        Me.Label74.Text = "Label74"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label46.Location = New System.Drawing.Point(5, 458)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label46.Size = New System.Drawing.Size(59, 17)
        Me.Label46.TabIndex = 88
        Me.Label46.Text = "Label46"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label45.Location = New System.Drawing.Point(355, 426)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(66, 17)
        Me.Label45.TabIndex = 170
        Me.Label45.Text = "Label45"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label42.Location = New System.Drawing.Point(631, 426)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(59, 17)
        Me.Label42.TabIndex = 173
        Me.Label42.Text = "Label42"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label41.Location = New System.Drawing.Point(5, 426)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label41.Size = New System.Drawing.Size(59, 17)
        Me.Label41.TabIndex = 87
        Me.Label41.Text = "Label41"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(563, 426)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(59, 17)
        Me.Label24.TabIndex = 142
        Me.Label24.Text = "Label24"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label86
        '
        Me.Label86.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label86.ForeColor = System.Drawing.Color.Black
        Me.Label86.Location = New System.Drawing.Point(631, 6)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(135, 17)
        Me.Label86.TabIndex = 175
        Me.Label86.Text = "Label86"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label86.Visible = False
        '
        'Label85
        '
        Me.Label85.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(537, 6)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(85, 17)
        Me.Label85.TabIndex = 174
        Me.Label85.Text = "Label85"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label84
        '
        Me.Label84.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(443, 6)
        Me.Label84.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(85, 17)
        Me.Label84.TabIndex = 173
        Me.Label84.Text = "Label84"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label83
        '
        Me.Label83.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label83.ForeColor = System.Drawing.Color.Black
        Me.Label83.Location = New System.Drawing.Point(355, 6)
        Me.Label83.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(79, 17)
        Me.Label83.TabIndex = 85
        Me.Label83.Text = "Label83"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label83.Visible = False
        '
        'Label82
        '
        Me.Label82.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label82.ForeColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(5, 6)
        Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(341, 17)
        Me.Label82.TabIndex = 84
        Me.Label82.Text = "Label82"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label82.Visible = False
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label21.Location = New System.Drawing.Point(5, 342)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(59, 17)
        Me.Label21.TabIndex = 82
        Me.Label21.Text = "Label21"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label20.Location = New System.Drawing.Point(5, 314)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 17)
        Me.Label20.TabIndex = 81
        Me.Label20.Text = "Label20"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label19.Location = New System.Drawing.Point(5, 286)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(59, 17)
        Me.Label19.TabIndex = 80
        Me.Label19.Text = "Label19"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label78
        '
        Me.Label78.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label78.Location = New System.Drawing.Point(355, 398)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(66, 17)
        Me.Label78.TabIndex = 169
        Me.Label78.Text = "Label78"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label18.Location = New System.Drawing.Point(5, 258)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(59, 17)
        Me.Label18.TabIndex = 79
        Me.Label18.Text = "Label18"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label17.Location = New System.Drawing.Point(5, 230)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 17)
        Me.Label17.TabIndex = 78
        Me.Label17.Text = "Label17"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label16.Location = New System.Drawing.Point(5, 202)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 17)
        Me.Label16.TabIndex = 69
        Me.Label16.Text = "Label16"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label15.Location = New System.Drawing.Point(5, 174)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(59, 17)
        Me.Label15.TabIndex = 68
        Me.Label15.Text = "Label15"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label14.Location = New System.Drawing.Point(5, 146)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 17)
        Me.Label14.TabIndex = 67
        Me.Label14.Text = "Label14"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label13.Location = New System.Drawing.Point(5, 118)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 17)
        Me.Label13.TabIndex = 66
        Me.Label13.Text = "Label13"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label12.Location = New System.Drawing.Point(5, 90)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 17)
        Me.Label12.TabIndex = 65
        Me.Label12.Text = "Label12"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label11.Location = New System.Drawing.Point(5, 62)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 17)
        Me.Label11.TabIndex = 64
        Me.Label11.Text = "Label11"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label10.Location = New System.Drawing.Point(5, 34)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 17)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Label10"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label72.Location = New System.Drawing.Point(355, 342)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(59, 17)
        Me.Label72.TabIndex = 163
        Me.Label72.Text = "Label72"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label70.Location = New System.Drawing.Point(355, 314)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(59, 17)
        Me.Label70.TabIndex = 161
        Me.Label70.Text = "Label70"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label68
        '
        Me.Label68.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label68.Location = New System.Drawing.Point(355, 286)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(59, 17)
        Me.Label68.TabIndex = 159
        Me.Label68.Text = "Label68"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label66
        '
        Me.Label66.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label66.Location = New System.Drawing.Point(355, 258)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(59, 17)
        Me.Label66.TabIndex = 157
        Me.Label66.Text = "Label66"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label64
        '
        Me.Label64.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label64.Location = New System.Drawing.Point(355, 230)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(59, 17)
        Me.Label64.TabIndex = 155
        Me.Label64.Text = "Label64"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label62.Location = New System.Drawing.Point(355, 202)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(59, 17)
        Me.Label62.TabIndex = 153
        Me.Label62.Text = "Label62"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Me.Label60.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label60.Location = New System.Drawing.Point(355, 174)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(59, 17)
        Me.Label60.TabIndex = 151
        Me.Label60.Text = "Label60"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label58.Location = New System.Drawing.Point(355, 146)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(59, 17)
        Me.Label58.TabIndex = 149
        Me.Label58.Text = "Label58"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label56.Location = New System.Drawing.Point(355, 118)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(59, 17)
        Me.Label56.TabIndex = 147
        Me.Label56.Text = "Label56"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Me.Label54.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label54.Location = New System.Drawing.Point(355, 90)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(59, 17)
        Me.Label54.TabIndex = 145
        Me.Label54.Text = "Label54"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label52.Location = New System.Drawing.Point(355, 62)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(59, 17)
        Me.Label52.TabIndex = 143
        Me.Label52.Text = "Label52"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label50.Location = New System.Drawing.Point(355, 34)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(59, 17)
        Me.Label50.TabIndex = 142
        Me.Label50.Text = "Label50"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label39.ForeColor = System.Drawing.Color.Red
        Me.Label39.Location = New System.Drawing.Point(469, 342)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(59, 17)
        Me.Label39.TabIndex = 132
        Me.Label39.Text = "Label39"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label37.ForeColor = System.Drawing.Color.Red
        Me.Label37.Location = New System.Drawing.Point(469, 314)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(59, 17)
        Me.Label37.TabIndex = 130
        Me.Label37.Text = "Label37"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label35.ForeColor = System.Drawing.Color.Red
        Me.Label35.Location = New System.Drawing.Point(469, 286)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(59, 17)
        Me.Label35.TabIndex = 128
        Me.Label35.Text = "Label35"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label33.ForeColor = System.Drawing.Color.Red
        Me.Label33.Location = New System.Drawing.Point(469, 258)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(59, 17)
        Me.Label33.TabIndex = 126
        Me.Label33.Text = "Label33"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label31.ForeColor = System.Drawing.Color.Red
        Me.Label31.Location = New System.Drawing.Point(469, 230)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(59, 17)
        Me.Label31.TabIndex = 124
        Me.Label31.Text = "Label31"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label29.ForeColor = System.Drawing.Color.Red
        Me.Label29.Location = New System.Drawing.Point(469, 202)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(59, 17)
        Me.Label29.TabIndex = 122
        Me.Label29.Text = "Label29"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label27.ForeColor = System.Drawing.Color.Red
        Me.Label27.Location = New System.Drawing.Point(469, 174)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(59, 17)
        Me.Label27.TabIndex = 120
        Me.Label27.Text = "Label27"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(477, 146)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 17)
        Me.Label9.TabIndex = 118
        Me.Label9.Text = "Label9"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(477, 118)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 17)
        Me.Label7.TabIndex = 116
        Me.Label7.Text = "Label7"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(477, 90)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 17)
        Me.Label5.TabIndex = 114
        Me.Label5.Text = "Label5"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(477, 62)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 17)
        Me.Label3.TabIndex = 112
        Me.Label3.Text = "Label3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(477, 34)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 17)
        Me.Label1.TabIndex = 110
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label40.ForeColor = System.Drawing.Color.Red
        Me.Label40.Location = New System.Drawing.Point(563, 342)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(59, 17)
        Me.Label40.TabIndex = 133
        Me.Label40.Text = "Label40"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label38.ForeColor = System.Drawing.Color.Red
        Me.Label38.Location = New System.Drawing.Point(563, 314)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(59, 17)
        Me.Label38.TabIndex = 131
        Me.Label38.Text = "Label38"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label36.ForeColor = System.Drawing.Color.Red
        Me.Label36.Location = New System.Drawing.Point(563, 286)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(59, 17)
        Me.Label36.TabIndex = 129
        Me.Label36.Text = "Label36"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label34.ForeColor = System.Drawing.Color.Red
        Me.Label34.Location = New System.Drawing.Point(563, 258)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(59, 17)
        Me.Label34.TabIndex = 127
        Me.Label34.Text = "Label34"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label32.ForeColor = System.Drawing.Color.Red
        Me.Label32.Location = New System.Drawing.Point(563, 230)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(59, 17)
        Me.Label32.TabIndex = 125
        Me.Label32.Text = "Label32"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label30.ForeColor = System.Drawing.Color.Red
        Me.Label30.Location = New System.Drawing.Point(563, 202)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(59, 17)
        Me.Label30.TabIndex = 123
        Me.Label30.Text = "Label30"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label28.ForeColor = System.Drawing.Color.Red
        Me.Label28.Location = New System.Drawing.Point(563, 174)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(59, 17)
        Me.Label28.TabIndex = 121
        Me.Label28.Text = "Label28"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(563, 146)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(59, 17)
        Me.Label26.TabIndex = 119
        Me.Label26.Text = "Label26"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(571, 118)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 17)
        Me.Label8.TabIndex = 117
        Me.Label8.Text = "Label8"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(571, 90)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 17)
        Me.Label6.TabIndex = 115
        Me.Label6.Text = "Label6"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(571, 62)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 17)
        Me.Label4.TabIndex = 113
        Me.Label4.Text = "Label4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(571, 34)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 17)
        Me.Label2.TabIndex = 111
        Me.Label2.Text = "Label2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label73
        '
        Me.Label73.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label73.Location = New System.Drawing.Point(631, 342)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(59, 17)
        Me.Label73.TabIndex = 164
        Me.Label73.Text = "Label73"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label71.Location = New System.Drawing.Point(631, 314)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(59, 17)
        Me.Label71.TabIndex = 162
        Me.Label71.Text = "Label71"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label69
        '
        Me.Label69.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label69.Location = New System.Drawing.Point(631, 286)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(59, 17)
        Me.Label69.TabIndex = 160
        Me.Label69.Text = "Label69"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label67
        '
        Me.Label67.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label67.Location = New System.Drawing.Point(631, 258)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(59, 17)
        Me.Label67.TabIndex = 158
        Me.Label67.Text = "Label67"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label65.Location = New System.Drawing.Point(631, 230)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(59, 17)
        Me.Label65.TabIndex = 156
        Me.Label65.Text = "Label65"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label63.Location = New System.Drawing.Point(631, 202)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(59, 17)
        Me.Label63.TabIndex = 154
        Me.Label63.Text = "Label63"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label61.Location = New System.Drawing.Point(631, 174)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(59, 17)
        Me.Label61.TabIndex = 152
        Me.Label61.Text = "Label61"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label59
        '
        Me.Label59.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label59.Location = New System.Drawing.Point(631, 146)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(59, 17)
        Me.Label59.TabIndex = 150
        Me.Label59.Text = "Label59"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label57.Location = New System.Drawing.Point(631, 118)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(59, 17)
        Me.Label57.TabIndex = 148
        Me.Label57.Text = "Label57"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label55.Location = New System.Drawing.Point(631, 90)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(59, 17)
        Me.Label55.TabIndex = 146
        Me.Label55.Text = "Label55"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label53.Location = New System.Drawing.Point(631, 62)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(59, 17)
        Me.Label53.TabIndex = 144
        Me.Label53.Text = "Label53"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label51.Location = New System.Drawing.Point(631, 34)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(59, 17)
        Me.Label51.TabIndex = 87
        Me.Label51.Text = "Label51"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label23.Location = New System.Drawing.Point(5, 370)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label23.Size = New System.Drawing.Size(59, 17)
        Me.Label23.TabIndex = 84
        Me.Label23.Text = "Label23"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label25.Location = New System.Drawing.Point(5, 398)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label25.Size = New System.Drawing.Size(59, 17)
        Me.Label25.TabIndex = 86
        Me.Label25.Text = "Label25"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label76.Location = New System.Drawing.Point(355, 370)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(66, 17)
        Me.Label76.TabIndex = 167
        Me.Label76.Text = "Label76"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label43.ForeColor = System.Drawing.Color.Red
        Me.Label43.Location = New System.Drawing.Point(469, 370)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(59, 17)
        Me.Label43.TabIndex = 136
        Me.Label43.Text = "Label43"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label47.ForeColor = System.Drawing.Color.Red
        Me.Label47.Location = New System.Drawing.Point(469, 398)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(59, 17)
        Me.Label47.TabIndex = 140
        Me.Label47.Text = "Label47"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label44.ForeColor = System.Drawing.Color.Red
        Me.Label44.Location = New System.Drawing.Point(563, 370)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(59, 17)
        Me.Label44.TabIndex = 137
        Me.Label44.Text = "Label44"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label48.ForeColor = System.Drawing.Color.Red
        Me.Label48.Location = New System.Drawing.Point(563, 398)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(59, 17)
        Me.Label48.TabIndex = 141
        Me.Label48.Text = "Label48"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label77
        '
        Me.Label77.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label77.Location = New System.Drawing.Point(631, 370)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(59, 17)
        Me.Label77.TabIndex = 168
        Me.Label77.Text = "Label77"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label81
        '
        Me.Label81.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label81.Location = New System.Drawing.Point(631, 398)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(59, 17)
        Me.Label81.TabIndex = 172
        Me.Label81.Text = "Label81"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(469, 426)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(59, 17)
        Me.Label22.TabIndex = 141
        Me.Label22.Text = "Label22"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label112
        '
        Me.Label112.BackColor = System.Drawing.Color.White
        Me.Label112.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label112.Location = New System.Drawing.Point(0, 0)
        Me.Label112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(1359, 37)
        Me.Label112.TabIndex = 87
        Me.Label112.Text = "Label112"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel2.Controls.Add(Me.Lb_data)
        Me.Panel2.Location = New System.Drawing.Point(12, 49)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(440, 220)
        Me.Panel2.TabIndex = 89
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.5!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.5!))
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_val_WCI, 2, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_text_WCI, 1, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_sy_WCI, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_sy_Ta, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_sy_Tg, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_sy_Tr, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_sy_Va, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_sy_RH, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_text_Ta, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_text_Tg, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_text_Tr, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_text_Va, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_text_RH, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_val_Ta, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_val_Tg, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_val_Tr, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_val_Va, 2, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_val_RH, 2, 4)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 30)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 6
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(440, 190)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'Lb_val_WCI
        '
        Me.Lb_val_WCI.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_val_WCI.AutoSize = True
        Me.Lb_val_WCI.BackColor = System.Drawing.Color.Transparent
        Me.Lb_val_WCI.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_WCI.ForeColor = System.Drawing.Color.Black
        Me.Lb_val_WCI.Location = New System.Drawing.Point(344, 156)
        Me.Lb_val_WCI.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_val_WCI.Name = "Lb_val_WCI"
        Me.Lb_val_WCI.Size = New System.Drawing.Size(91, 33)
        Me.Lb_val_WCI.TabIndex = 111
        Me.Lb_val_WCI.Text = "Lb_val_WCI"
        Me.Lb_val_WCI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_text_WCI
        '
        Me.Lb_text_WCI.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_text_WCI.AutoSize = True
        Me.Lb_text_WCI.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_text_WCI.Location = New System.Drawing.Point(104, 164)
        Me.Lb_text_WCI.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_text_WCI.Name = "Lb_text_WCI"
        Me.Lb_text_WCI.Size = New System.Drawing.Size(87, 17)
        Me.Lb_text_WCI.TabIndex = 112
        Me.Lb_text_WCI.Text = "Lb_text_WCI"
        Me.Lb_text_WCI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sy_WCI
        '
        Me.Lb_sy_WCI.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_sy_WCI.AutoSize = True
        Me.Lb_sy_WCI.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_WCI.Location = New System.Drawing.Point(5, 164)
        Me.Lb_sy_WCI.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_sy_WCI.Name = "Lb_sy_WCI"
        Me.Lb_sy_WCI.Size = New System.Drawing.Size(79, 17)
        Me.Lb_sy_WCI.TabIndex = 111
        Me.Lb_sy_WCI.Text = "Lb_sy_WCI"
        Me.Lb_sy_WCI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sy_Ta
        '
        Me.Lb_sy_Ta.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_sy_Ta.AutoSize = True
        Me.Lb_sy_Ta.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_Ta.Location = New System.Drawing.Point(5, 7)
        Me.Lb_sy_Ta.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_sy_Ta.Name = "Lb_sy_Ta"
        Me.Lb_sy_Ta.Size = New System.Drawing.Size(71, 17)
        Me.Lb_sy_Ta.TabIndex = 63
        Me.Lb_sy_Ta.Text = "Lb_sy_Ta"
        '
        'Lb_sy_Tg
        '
        Me.Lb_sy_Tg.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_sy_Tg.AutoSize = True
        Me.Lb_sy_Tg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_Tg.Location = New System.Drawing.Point(5, 38)
        Me.Lb_sy_Tg.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_sy_Tg.Name = "Lb_sy_Tg"
        Me.Lb_sy_Tg.Size = New System.Drawing.Size(71, 17)
        Me.Lb_sy_Tg.TabIndex = 63
        Me.Lb_sy_Tg.Text = "Lb_sy_Tg"
        '
        'Lb_sy_Tr
        '
        Me.Lb_sy_Tr.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_sy_Tr.AutoSize = True
        Me.Lb_sy_Tr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_Tr.Location = New System.Drawing.Point(5, 69)
        Me.Lb_sy_Tr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_sy_Tr.Name = "Lb_sy_Tr"
        Me.Lb_sy_Tr.Size = New System.Drawing.Size(68, 17)
        Me.Lb_sy_Tr.TabIndex = 65
        Me.Lb_sy_Tr.Text = "Lb_sy_Tr"
        '
        'Lb_sy_Va
        '
        Me.Lb_sy_Va.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_sy_Va.AutoSize = True
        Me.Lb_sy_Va.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_Va.Location = New System.Drawing.Point(5, 100)
        Me.Lb_sy_Va.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_sy_Va.Name = "Lb_sy_Va"
        Me.Lb_sy_Va.Size = New System.Drawing.Size(71, 17)
        Me.Lb_sy_Va.TabIndex = 67
        Me.Lb_sy_Va.Text = "Lb_sy_Va"
        '
        'Lb_sy_RH
        '
        Me.Lb_sy_RH.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_sy_RH.AutoSize = True
        Me.Lb_sy_RH.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_RH.Location = New System.Drawing.Point(5, 131)
        Me.Lb_sy_RH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_sy_RH.Name = "Lb_sy_RH"
        Me.Lb_sy_RH.Size = New System.Drawing.Size(74, 17)
        Me.Lb_sy_RH.TabIndex = 69
        Me.Lb_sy_RH.Text = "Lb_sy_RH"
        '
        'Lb_text_Ta
        '
        Me.Lb_text_Ta.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_text_Ta.AutoSize = True
        Me.Lb_text_Ta.Location = New System.Drawing.Point(104, 7)
        Me.Lb_text_Ta.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_text_Ta.Name = "Lb_text_Ta"
        Me.Lb_text_Ta.Size = New System.Drawing.Size(79, 17)
        Me.Lb_text_Ta.TabIndex = 60
        Me.Lb_text_Ta.Text = "Lb_text_Ta"
        Me.Lb_text_Ta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_text_Tg
        '
        Me.Lb_text_Tg.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_text_Tg.AutoSize = True
        Me.Lb_text_Tg.Location = New System.Drawing.Point(104, 38)
        Me.Lb_text_Tg.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_text_Tg.Name = "Lb_text_Tg"
        Me.Lb_text_Tg.Size = New System.Drawing.Size(79, 17)
        Me.Lb_text_Tg.TabIndex = 60
        Me.Lb_text_Tg.Text = "Lb_text_Tg"
        Me.Lb_text_Tg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_text_Tr
        '
        Me.Lb_text_Tr.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_text_Tr.AutoSize = True
        Me.Lb_text_Tr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_text_Tr.Location = New System.Drawing.Point(104, 69)
        Me.Lb_text_Tr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_text_Tr.Name = "Lb_text_Tr"
        Me.Lb_text_Tr.Size = New System.Drawing.Size(76, 17)
        Me.Lb_text_Tr.TabIndex = 64
        Me.Lb_text_Tr.Text = "Lb_text_Tr"
        '
        'Lb_text_Va
        '
        Me.Lb_text_Va.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_text_Va.AutoSize = True
        Me.Lb_text_Va.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_text_Va.Location = New System.Drawing.Point(104, 100)
        Me.Lb_text_Va.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_text_Va.Name = "Lb_text_Va"
        Me.Lb_text_Va.Size = New System.Drawing.Size(79, 17)
        Me.Lb_text_Va.TabIndex = 68
        Me.Lb_text_Va.Text = "Lb_text_Va"
        '
        'Lb_text_RH
        '
        Me.Lb_text_RH.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_text_RH.AutoSize = True
        Me.Lb_text_RH.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_text_RH.Location = New System.Drawing.Point(104, 131)
        Me.Lb_text_RH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_text_RH.Name = "Lb_text_RH"
        Me.Lb_text_RH.Size = New System.Drawing.Size(82, 17)
        Me.Lb_text_RH.TabIndex = 72
        Me.Lb_text_RH.Text = "Lb_text_RH"
        '
        'Lb_val_Ta
        '
        Me.Lb_val_Ta.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_val_Ta.AutoSize = True
        Me.Lb_val_Ta.BackColor = System.Drawing.Color.Transparent
        Me.Lb_val_Ta.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_Ta.ForeColor = System.Drawing.Color.Black
        Me.Lb_val_Ta.Location = New System.Drawing.Point(344, 7)
        Me.Lb_val_Ta.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_val_Ta.Name = "Lb_val_Ta"
        Me.Lb_val_Ta.Size = New System.Drawing.Size(91, 17)
        Me.Lb_val_Ta.TabIndex = 61
        Me.Lb_val_Ta.Text = "Lb_val_Ta"
        Me.Lb_val_Ta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_val_Tg
        '
        Me.Lb_val_Tg.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_val_Tg.AutoSize = True
        Me.Lb_val_Tg.BackColor = System.Drawing.Color.Transparent
        Me.Lb_val_Tg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_Tg.ForeColor = System.Drawing.Color.Black
        Me.Lb_val_Tg.Location = New System.Drawing.Point(344, 38)
        Me.Lb_val_Tg.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_val_Tg.Name = "Lb_val_Tg"
        Me.Lb_val_Tg.Size = New System.Drawing.Size(91, 17)
        Me.Lb_val_Tg.TabIndex = 61
        Me.Lb_val_Tg.Text = "Lb_val_Tg"
        Me.Lb_val_Tg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_val_Tr
        '
        Me.Lb_val_Tr.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_val_Tr.AutoSize = True
        Me.Lb_val_Tr.BackColor = System.Drawing.Color.Transparent
        Me.Lb_val_Tr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_Tr.ForeColor = System.Drawing.Color.Black
        Me.Lb_val_Tr.Location = New System.Drawing.Point(344, 69)
        Me.Lb_val_Tr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_val_Tr.Name = "Lb_val_Tr"
        Me.Lb_val_Tr.Size = New System.Drawing.Size(91, 17)
        Me.Lb_val_Tr.TabIndex = 61
        Me.Lb_val_Tr.Text = "Lb_val_Tr"
        Me.Lb_val_Tr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_val_Va
        '
        Me.Lb_val_Va.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_val_Va.AutoSize = True
        Me.Lb_val_Va.BackColor = System.Drawing.Color.Transparent
        Me.Lb_val_Va.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_Va.ForeColor = System.Drawing.Color.Black
        Me.Lb_val_Va.Location = New System.Drawing.Point(344, 100)
        Me.Lb_val_Va.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_val_Va.Name = "Lb_val_Va"
        Me.Lb_val_Va.Size = New System.Drawing.Size(91, 17)
        Me.Lb_val_Va.TabIndex = 70
        Me.Lb_val_Va.Text = "Lb_val_Va"
        Me.Lb_val_Va.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_val_RH
        '
        Me.Lb_val_RH.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_val_RH.AutoSize = True
        Me.Lb_val_RH.BackColor = System.Drawing.Color.Transparent
        Me.Lb_val_RH.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_RH.ForeColor = System.Drawing.Color.Black
        Me.Lb_val_RH.Location = New System.Drawing.Point(344, 131)
        Me.Lb_val_RH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_val_RH.Name = "Lb_val_RH"
        Me.Lb_val_RH.Size = New System.Drawing.Size(91, 17)
        Me.Lb_val_RH.TabIndex = 71
        Me.Lb_val_RH.Text = "Lb_val_RH"
        Me.Lb_val_RH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_data
        '
        Me.Lb_data.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Lb_data.Dock = System.Windows.Forms.DockStyle.Top
        Me.Lb_data.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_data.ForeColor = System.Drawing.Color.White
        Me.Lb_data.Location = New System.Drawing.Point(0, 0)
        Me.Lb_data.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_data.Name = "Lb_data"
        Me.Lb_data.Size = New System.Drawing.Size(440, 30)
        Me.Lb_data.TabIndex = 63
        Me.Lb_data.Text = "Lb_data"
        Me.Lb_data.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.DataGridViewStatistica)
        Me.GroupBox4.Location = New System.Drawing.Point(119, 9)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(126, 63)
        Me.GroupBox4.TabIndex = 109
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "GroupBox4"
        Me.GroupBox4.Visible = False
        '
        'DataGridViewStatistica
        '
        Me.DataGridViewStatistica.AllowUserToAddRows = False
        Me.DataGridViewStatistica.AllowUserToDeleteRows = False
        Me.DataGridViewStatistica.AllowUserToResizeColumns = False
        Me.DataGridViewStatistica.AllowUserToResizeRows = False
        Me.DataGridViewStatistica.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewStatistica.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridViewStatistica.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridViewStatistica.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewStatistica.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridViewStatistica.CausesValidation = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewStatistica.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewStatistica.ColumnHeadersHeight = 30
        Me.DataGridViewStatistica.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridViewStatistica.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewStatistica.Location = New System.Drawing.Point(12, 23)
        Me.DataGridViewStatistica.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridViewStatistica.Name = "DataGridViewStatistica"
        Me.DataGridViewStatistica.ReadOnly = True
        Me.DataGridViewStatistica.RowHeadersVisible = False
        Me.DataGridViewStatistica.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridViewStatistica.Size = New System.Drawing.Size(107, 33)
        Me.DataGridViewStatistica.TabIndex = 107
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TableLayoutPanel5)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel4)
        Me.Panel1.Controls.Add(Me.Label_30)
        Me.Panel1.Location = New System.Drawing.Point(12, 276)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(440, 293)
        Me.Panel1.TabIndex = 110
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel5.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Label_6, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox_2, 0, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox_1, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label_12, 0, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 93)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 4
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.30672!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.69135!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.3106!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.69135!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(440, 197)
        Me.TableLayoutPanel5.TabIndex = 70
        '
        'Label_6
        '
        Me.Label_6.AutoSize = True
        Me.Label_6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_6.Location = New System.Drawing.Point(5, 98)
        Me.Label_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_6.Name = "Label_6"
        Me.Label_6.Size = New System.Drawing.Size(430, 29)
        Me.Label_6.TabIndex = 67
        Me.Label_6.Text = "Label_6"
        Me.Label_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_2
        '
        Me.TextBox_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TextBox_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_2.Location = New System.Drawing.Point(1, 128)
        Me.TextBox_2.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_2.Multiline = True
        Me.TextBox_2.Name = "TextBox_2"
        Me.TextBox_2.ReadOnly = True
        Me.TextBox_2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_2.Size = New System.Drawing.Size(438, 68)
        Me.TextBox_2.TabIndex = 68
        '
        'TextBox_1
        '
        Me.TextBox_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TextBox_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_1.Location = New System.Drawing.Point(1, 31)
        Me.TextBox_1.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_1.Multiline = True
        Me.TextBox_1.Name = "TextBox_1"
        Me.TextBox_1.ReadOnly = True
        Me.TextBox_1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_1.Size = New System.Drawing.Size(438, 66)
        Me.TextBox_1.TabIndex = 65
        '
        'Label_12
        '
        Me.Label_12.AutoSize = True
        Me.Label_12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_12.Location = New System.Drawing.Point(5, 1)
        Me.Label_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_12.Name = "Label_12"
        Me.Label_12.Size = New System.Drawing.Size(430, 29)
        Me.Label_12.TabIndex = 66
        Me.Label_12.Text = "Label_12"
        Me.Label_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.5!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.5!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label_13, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.L_14, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label_16, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label_5, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.L_12, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label_4, 1, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 30)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(440, 64)
        Me.TableLayoutPanel4.TabIndex = 69
        '
        'Label_13
        '
        Me.Label_13.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label_13.AutoSize = True
        Me.Label_13.Location = New System.Drawing.Point(104, 39)
        Me.Label_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_13.Name = "Label_13"
        Me.Label_13.Size = New System.Drawing.Size(67, 17)
        Me.Label_13.TabIndex = 60
        Me.Label_13.Text = "Label_13"
        Me.Label_13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_14
        '
        Me.L_14.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.L_14.AutoSize = True
        Me.L_14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.L_14.Location = New System.Drawing.Point(5, 39)
        Me.L_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_14.Name = "L_14"
        Me.L_14.Size = New System.Drawing.Size(40, 17)
        Me.L_14.TabIndex = 63
        Me.L_14.Text = "L_14"
        Me.L_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_16
        '
        Me.Label_16.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_16.AutoSize = True
        Me.Label_16.BackColor = System.Drawing.Color.Transparent
        Me.Label_16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label_16.ForeColor = System.Drawing.Color.Black
        Me.Label_16.Location = New System.Drawing.Point(344, 39)
        Me.Label_16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_16.Name = "Label_16"
        Me.Label_16.Size = New System.Drawing.Size(91, 17)
        Me.Label_16.TabIndex = 61
        Me.Label_16.Text = "Label_16"
        Me.Label_16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_5
        '
        Me.Label_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_5.AutoSize = True
        Me.Label_5.BackColor = System.Drawing.Color.Transparent
        Me.Label_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label_5.ForeColor = System.Drawing.Color.Black
        Me.Label_5.Location = New System.Drawing.Point(344, 7)
        Me.Label_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_5.Name = "Label_5"
        Me.Label_5.Size = New System.Drawing.Size(91, 17)
        Me.Label_5.TabIndex = 61
        Me.Label_5.Text = "Label_5"
        Me.Label_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_12
        '
        Me.L_12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.L_12.AutoSize = True
        Me.L_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.L_12.Location = New System.Drawing.Point(5, 7)
        Me.L_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_12.Name = "L_12"
        Me.L_12.Size = New System.Drawing.Size(40, 17)
        Me.L_12.TabIndex = 63
        Me.L_12.Text = "L_12"
        Me.L_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_4
        '
        Me.Label_4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label_4.AutoSize = True
        Me.Label_4.Location = New System.Drawing.Point(104, 7)
        Me.Label_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_4.Name = "Label_4"
        Me.Label_4.Size = New System.Drawing.Size(59, 17)
        Me.Label_4.TabIndex = 60
        Me.Label_4.Text = "Label_4"
        Me.Label_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_30
        '
        Me.Label_30.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Label_30.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label_30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label_30.ForeColor = System.Drawing.Color.White
        Me.Label_30.Location = New System.Drawing.Point(0, 0)
        Me.Label_30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_30.Name = "Label_30"
        Me.Label_30.Size = New System.Drawing.Size(440, 30)
        Me.Label_30.TabIndex = 63
        Me.Label_30.Text = "Label_30"
        Me.Label_30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel_IREQ)
        Me.Panel3.Controls.Add(Me.Panel_RT)
        Me.Panel3.Controls.Add(Me.Rb_RT)
        Me.Panel3.Controls.Add(Me.Rb_IREQ)
        Me.Panel3.Controls.Add(Me.Label_87)
        Me.Panel3.Location = New System.Drawing.Point(459, 49)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(890, 520)
        Me.Panel3.TabIndex = 111
        '
        'Panel_IREQ
        '
        Me.Panel_IREQ.BackColor = System.Drawing.Color.White
        Me.Panel_IREQ.Controls.Add(Me.LbTitle_IREQ)
        Me.Panel_IREQ.Controls.Add(Me.TableLayoutPanel6)
        Me.Panel_IREQ.Location = New System.Drawing.Point(575, 77)
        Me.Panel_IREQ.Name = "Panel_IREQ"
        Me.Panel_IREQ.Size = New System.Drawing.Size(890, 390)
        Me.Panel_IREQ.TabIndex = 163
        '
        'LbTitle_IREQ
        '
        Me.LbTitle_IREQ.BackColor = System.Drawing.Color.White
        Me.LbTitle_IREQ.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbTitle_IREQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbTitle_IREQ.Location = New System.Drawing.Point(0, 0)
        Me.LbTitle_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbTitle_IREQ.Name = "LbTitle_IREQ"
        Me.LbTitle_IREQ.Size = New System.Drawing.Size(890, 25)
        Me.LbTitle_IREQ.TabIndex = 162
        Me.LbTitle_IREQ.Text = "LbTitle_IREQ"
        Me.LbTitle_IREQ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel6.ColumnCount = 5
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.10875!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.46607!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.27801!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.LbText_Dlim, 0, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.LbText_Iclr, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.LbText_IREQ, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.LbName_IREQ, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.LbNeutralVal_IREQ, 3, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.LbName_Dlim, 1, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.LbUm_Dlim, 4, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.LbUm_IREQ, 4, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.LbUm_Iclr, 4, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.LbName_Iclr, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.LbNeutralVal_Dlim, 3, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.LbMinVal_IREQ, 2, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.LbNeutralVal_Iclr, 3, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.LbMin_IREQ_Dlim, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.LbMinVal_Iclr, 2, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.LbMinVal_Dlim, 2, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.LbNeutral_IREQ_Dlim, 3, 0)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 34)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 4
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(873, 185)
        Me.TableLayoutPanel6.TabIndex = 201
        '
        'LbText_Dlim
        '
        Me.LbText_Dlim.AutoSize = True
        Me.LbText_Dlim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbText_Dlim.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbText_Dlim.Location = New System.Drawing.Point(5, 139)
        Me.LbText_Dlim.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbText_Dlim.Name = "LbText_Dlim"
        Me.LbText_Dlim.Size = New System.Drawing.Size(244, 45)
        Me.LbText_Dlim.TabIndex = 87
        Me.LbText_Dlim.Text = "LbText_Dlim"
        Me.LbText_Dlim.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbText_Iclr
        '
        Me.LbText_Iclr.AutoSize = True
        Me.LbText_Iclr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbText_Iclr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbText_Iclr.Location = New System.Drawing.Point(5, 93)
        Me.LbText_Iclr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbText_Iclr.Name = "LbText_Iclr"
        Me.LbText_Iclr.Size = New System.Drawing.Size(244, 45)
        Me.LbText_Iclr.TabIndex = 86
        Me.LbText_Iclr.Text = "LbText_Iclr"
        Me.LbText_Iclr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbText_IREQ
        '
        Me.LbText_IREQ.AutoSize = True
        Me.LbText_IREQ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbText_IREQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbText_IREQ.Location = New System.Drawing.Point(5, 47)
        Me.LbText_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbText_IREQ.Name = "LbText_IREQ"
        Me.LbText_IREQ.Size = New System.Drawing.Size(244, 45)
        Me.LbText_IREQ.TabIndex = 84
        Me.LbText_IREQ.Text = "LbText_IREQ"
        Me.LbText_IREQ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbName_IREQ
        '
        Me.LbName_IREQ.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbName_IREQ.AutoSize = True
        Me.LbName_IREQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LbName_IREQ.Location = New System.Drawing.Point(258, 52)
        Me.LbName_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbName_IREQ.Name = "LbName_IREQ"
        Me.LbName_IREQ.Size = New System.Drawing.Size(82, 34)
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
        Me.LbNeutralVal_IREQ.Location = New System.Drawing.Point(526, 61)
        Me.LbNeutralVal_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbNeutralVal_IREQ.Name = "LbNeutralVal_IREQ"
        Me.LbNeutralVal_IREQ.Size = New System.Drawing.Size(165, 17)
        Me.LbNeutralVal_IREQ.TabIndex = 136
        Me.LbNeutralVal_IREQ.Text = "LbNeutralVal_IREQ"
        Me.LbNeutralVal_IREQ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbName_Dlim
        '
        Me.LbName_Dlim.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbName_Dlim.AutoSize = True
        Me.LbName_Dlim.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LbName_Dlim.Location = New System.Drawing.Point(258, 144)
        Me.LbName_Dlim.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbName_Dlim.Name = "LbName_Dlim"
        Me.LbName_Dlim.Size = New System.Drawing.Size(82, 34)
        Me.LbName_Dlim.TabIndex = 170
        Me.LbName_Dlim.Text = "LbName_Dlim"
        Me.LbName_Dlim.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbUm_Dlim
        '
        Me.LbUm_Dlim.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LbUm_Dlim.AutoSize = True
        Me.LbUm_Dlim.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbUm_Dlim.Location = New System.Drawing.Point(700, 153)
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
        Me.LbUm_IREQ.Location = New System.Drawing.Point(700, 61)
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
        Me.LbUm_Iclr.Location = New System.Drawing.Point(700, 107)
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
        Me.LbName_Iclr.Location = New System.Drawing.Point(258, 98)
        Me.LbName_Iclr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbName_Iclr.Name = "LbName_Iclr"
        Me.LbName_Iclr.Size = New System.Drawing.Size(82, 34)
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
        Me.LbNeutralVal_Dlim.Location = New System.Drawing.Point(526, 153)
        Me.LbNeutralVal_Dlim.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbNeutralVal_Dlim.Name = "LbNeutralVal_Dlim"
        Me.LbNeutralVal_Dlim.Size = New System.Drawing.Size(165, 17)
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
        Me.LbMinVal_IREQ.Location = New System.Drawing.Point(349, 61)
        Me.LbMinVal_IREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMinVal_IREQ.Name = "LbMinVal_IREQ"
        Me.LbMinVal_IREQ.Size = New System.Drawing.Size(168, 17)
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
        Me.LbNeutralVal_Iclr.Location = New System.Drawing.Point(526, 107)
        Me.LbNeutralVal_Iclr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbNeutralVal_Iclr.Name = "LbNeutralVal_Iclr"
        Me.LbNeutralVal_Iclr.Size = New System.Drawing.Size(165, 17)
        Me.LbNeutralVal_Iclr.TabIndex = 140
        Me.LbNeutralVal_Iclr.Text = "LbNeutralVal_Iclr"
        Me.LbNeutralVal_Iclr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbMin_IREQ_Dlim
        '
        Me.LbMin_IREQ_Dlim.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbMin_IREQ_Dlim.AutoSize = True
        Me.LbMin_IREQ_Dlim.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbMin_IREQ_Dlim.Location = New System.Drawing.Point(349, 15)
        Me.LbMin_IREQ_Dlim.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMin_IREQ_Dlim.Name = "LbMin_IREQ_Dlim"
        Me.LbMin_IREQ_Dlim.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LbMin_IREQ_Dlim.Size = New System.Drawing.Size(168, 17)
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
        Me.LbMinVal_Iclr.Location = New System.Drawing.Point(349, 107)
        Me.LbMinVal_Iclr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMinVal_Iclr.Name = "LbMinVal_Iclr"
        Me.LbMinVal_Iclr.Size = New System.Drawing.Size(168, 17)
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
        Me.LbMinVal_Dlim.Location = New System.Drawing.Point(349, 153)
        Me.LbMinVal_Dlim.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbMinVal_Dlim.Name = "LbMinVal_Dlim"
        Me.LbMinVal_Dlim.Size = New System.Drawing.Size(168, 17)
        Me.LbMinVal_Dlim.TabIndex = 142
        Me.LbMinVal_Dlim.Text = "LbMinVal_Dlim"
        Me.LbMinVal_Dlim.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbNeutral_IREQ_Dlim
        '
        Me.LbNeutral_IREQ_Dlim.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbNeutral_IREQ_Dlim.AutoSize = True
        Me.LbNeutral_IREQ_Dlim.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbNeutral_IREQ_Dlim.Location = New System.Drawing.Point(526, 15)
        Me.LbNeutral_IREQ_Dlim.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbNeutral_IREQ_Dlim.Name = "LbNeutral_IREQ_Dlim"
        Me.LbNeutral_IREQ_Dlim.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LbNeutral_IREQ_Dlim.Size = New System.Drawing.Size(165, 17)
        Me.LbNeutral_IREQ_Dlim.TabIndex = 203
        Me.LbNeutral_IREQ_Dlim.Text = "LbNeutral_IREQ_Dlim"
        Me.LbNeutral_IREQ_Dlim.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_RT
        '
        Me.Panel_RT.BackColor = System.Drawing.Color.White
        Me.Panel_RT.Controls.Add(Me.LbTitle_RT)
        Me.Panel_RT.Controls.Add(Me.TableLayoutPanel7)
        Me.Panel_RT.Location = New System.Drawing.Point(352, 473)
        Me.Panel_RT.Name = "Panel_RT"
        Me.Panel_RT.Size = New System.Drawing.Size(866, 381)
        Me.Panel_RT.TabIndex = 162
        '
        'LbTitle_RT
        '
        Me.LbTitle_RT.BackColor = System.Drawing.Color.White
        Me.LbTitle_RT.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbTitle_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbTitle_RT.Location = New System.Drawing.Point(0, 0)
        Me.LbTitle_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbTitle_RT.Name = "LbTitle_RT"
        Me.LbTitle_RT.Size = New System.Drawing.Size(866, 25)
        Me.LbTitle_RT.TabIndex = 199
        Me.LbTitle_RT.Text = "LbTitle_RT"
        Me.LbTitle_RT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel7.ColumnCount = 5
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.10875!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.46607!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.85714!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.57143!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.68571!))
        Me.TableLayoutPanel7.Controls.Add(Me.LbText_RT, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.LbName_RT, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.LbNeutral_RT, 2, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.LbVal_RT, 2, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.LbUm_RT, 3, 1)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 34)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(876, 94)
        Me.TableLayoutPanel7.TabIndex = 236
        '
        'LbText_RT
        '
        Me.LbText_RT.AutoSize = True
        Me.LbText_RT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbText_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbText_RT.Location = New System.Drawing.Point(5, 47)
        Me.LbText_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbText_RT.Name = "LbText_RT"
        Me.LbText_RT.Size = New System.Drawing.Size(246, 46)
        Me.LbText_RT.TabIndex = 237
        Me.LbText_RT.Text = "LbText_RT"
        Me.LbText_RT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbName_RT
        '
        Me.LbName_RT.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbName_RT.AutoSize = True
        Me.LbName_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LbName_RT.Location = New System.Drawing.Point(260, 53)
        Me.LbName_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbName_RT.Name = "LbName_RT"
        Me.LbName_RT.Size = New System.Drawing.Size(83, 34)
        Me.LbName_RT.TabIndex = 240
        Me.LbName_RT.Text = "LbName_RT"
        Me.LbName_RT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbNeutral_RT
        '
        Me.LbNeutral_RT.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbNeutral_RT.AutoSize = True
        Me.LbNeutral_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbNeutral_RT.Location = New System.Drawing.Point(352, 15)
        Me.LbNeutral_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbNeutral_RT.Name = "LbNeutral_RT"
        Me.LbNeutral_RT.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LbNeutral_RT.Size = New System.Drawing.Size(261, 17)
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
        Me.LbVal_RT.Location = New System.Drawing.Point(352, 61)
        Me.LbVal_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbVal_RT.Name = "LbVal_RT"
        Me.LbVal_RT.Size = New System.Drawing.Size(261, 17)
        Me.LbVal_RT.TabIndex = 238
        Me.LbVal_RT.Text = "LbVal_RT"
        Me.LbVal_RT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbUm_RT
        '
        Me.LbUm_RT.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LbUm_RT.AutoSize = True
        Me.LbUm_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbUm_RT.Location = New System.Drawing.Point(622, 61)
        Me.LbUm_RT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbUm_RT.Name = "LbUm_RT"
        Me.LbUm_RT.Size = New System.Drawing.Size(72, 17)
        Me.LbUm_RT.TabIndex = 241
        Me.LbUm_RT.Text = "LbUm_RT"
        Me.LbUm_RT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rb_RT
        '
        Me.Rb_RT.AutoSize = True
        Me.Rb_RT.Location = New System.Drawing.Point(31, 83)
        Me.Rb_RT.Name = "Rb_RT"
        Me.Rb_RT.Size = New System.Drawing.Size(71, 21)
        Me.Rb_RT.TabIndex = 161
        Me.Rb_RT.TabStop = True
        Me.Rb_RT.Text = "Rb_RT"
        Me.Rb_RT.UseVisualStyleBackColor = True
        '
        'Rb_IREQ
        '
        Me.Rb_IREQ.AutoSize = True
        Me.Rb_IREQ.Location = New System.Drawing.Point(31, 56)
        Me.Rb_IREQ.Name = "Rb_IREQ"
        Me.Rb_IREQ.Size = New System.Drawing.Size(85, 21)
        Me.Rb_IREQ.TabIndex = 160
        Me.Rb_IREQ.TabStop = True
        Me.Rb_IREQ.Text = "Rb_IREQ"
        Me.Rb_IREQ.UseVisualStyleBackColor = True
        '
        'Label_87
        '
        Me.Label_87.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Label_87.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label_87.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label_87.ForeColor = System.Drawing.Color.White
        Me.Label_87.Location = New System.Drawing.Point(0, 0)
        Me.Label_87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_87.Name = "Label_87"
        Me.Label_87.Size = New System.Drawing.Size(890, 30)
        Me.Label_87.TabIndex = 63
        Me.Label_87.Text = "Label_87"
        Me.Label_87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bt_report
        '
        Me.Bt_report.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_report.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Bt_report.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Bt_report.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_report.ForeColor = System.Drawing.Color.White
        Me.Bt_report.Image = My.Resources.Resources.pdf_32
        Me.Bt_report.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_report.Location = New System.Drawing.Point(878, 579)
        Me.Bt_report.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_report.Name = "Bt_report"
        Me.Bt_report.Size = New System.Drawing.Size(230, 50)
        Me.Bt_report.TabIndex = 88
        Me.Bt_report.Text = "Bt_report"
        Me.Bt_report.UseVisualStyleBackColor = False
        '
        'Bt_exit
        '
        Me.Bt_exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_exit.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Bt_exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Bt_exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_exit.ForeColor = System.Drawing.Color.White
        Me.Bt_exit.Image = My.Resources.Resources.door_exit_32
        Me.Bt_exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_exit.Location = New System.Drawing.Point(1116, 579)
        Me.Bt_exit.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_exit.Name = "Bt_exit"
        Me.Bt_exit.Size = New System.Drawing.Size(230, 50)
        Me.Bt_exit.TabIndex = 82
        Me.Bt_exit.Text = "Bt_exit"
        Me.Bt_exit.UseVisualStyleBackColor = False
        '
        'FormIREQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1359, 642)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Bt_report)
        Me.Controls.Add(Me.Label112)
        Me.Controls.Add(Me.Bt_exit)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(1261, 681)
        Me.Name = "FormIREQ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form31"
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.DataGridViewStatistica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel_IREQ.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.Panel_RT.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
