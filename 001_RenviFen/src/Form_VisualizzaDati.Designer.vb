Partial Class Form_VisualizzaDati
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_VisualizzaDati))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.Panel_DateTime = New System.Windows.Forms.Panel()
        Me.Bt_all = New System.Windows.Forms.Button()
        Me.Lb_DateTimeSetup = New System.Windows.Forms.Label()
        Me.DatePicker_HourFrom = New System.Windows.Forms.DateTimePicker()
        Me.ComboBox_Scroll = New System.Windows.Forms.ComboBox()
        Me.Lb_Scroll = New System.Windows.Forms.Label()
        Me.ComboBox_Scale = New System.Windows.Forms.ComboBox()
        Me.Lb_Scale = New System.Windows.Forms.Label()
        Me.Lb_DateTo = New System.Windows.Forms.Label()
        Me.Lb_DateFrom = New System.Windows.Forms.Label()
        Me.DatePicker_DateFrom = New System.Windows.Forms.DateTimePicker()
        Me.DatePicker_HourTo = New System.Windows.Forms.DateTimePicker()
        Me.DatePicker_DateTo = New System.Windows.Forms.DateTimePicker()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Bt_Reload = New System.Windows.Forms.Button()
        Me.Bt_Apply = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CB_Yaxis = New System.Windows.Forms.CheckBox()
        Me.CB_MultiGraphs = New System.Windows.Forms.CheckBox()
        Me.Lb_measList = New System.Windows.Forms.Label()
        Me.CB_CheckAll = New System.Windows.Forms.CheckBox()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.DataGridViewDati = New System.Windows.Forms.DataGridView()
        Me.DataGridViewStatistica = New System.Windows.Forms.DataGridView()
        Me.Panel_MultiGraphs = New System.Windows.Forms.Panel()
        Me.Panel_SingleGraph = New System.Windows.Forms.Panel()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.MySQL_status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MySQL_data = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Bt_Scroll = New System.Windows.Forms.Button()
        Me.Bt_FromTo = New System.Windows.Forms.Button()
        Me.Bt_Scroll_Left = New System.Windows.Forms.Button()
        Me.Bt_Scroll_Right = New System.Windows.Forms.Button()
        Me.TSB_environments = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TSB_pmv_index = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSB_dr_index = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSB_cold_index = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSB_wbgt_index = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSB_hot_index = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSB_stat = New System.Windows.Forms.ToolStripButton()
        Me.TSB_graph = New System.Windows.Forms.ToolStripSplitButton()
        Me.TSB_graph_setup = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSB_exit = New System.Windows.Forms.ToolStripButton()
        Me.TSB_filesplit = New System.Windows.Forms.ToolStripButton()
        Me.TSB_report = New System.Windows.Forms.ToolStripButton()
        Me.TSB_excel = New System.Windows.Forms.ToolStripSplitButton()
        Me.TSB_excel_setup = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSL_logo = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.Panel_DateTime.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.DataGridViewDati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewStatistica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSB_environments, Me.ToolStripSeparator3, Me.TSB_stat, Me.TSB_graph, Me.TSB_exit, Me.TSB_filesplit, Me.TSB_report, Me.TSB_excel, Me.TSL_logo})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1659, 60)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 32
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 60)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 60)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(4)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel_MultiGraphs)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel_SingleGraph)
        Me.SplitContainer1.Size = New System.Drawing.Size(1659, 636)
        Me.SplitContainer1.SplitterDistance = 269
        Me.SplitContainer1.SplitterWidth = 6
        Me.SplitContainer1.TabIndex = 35
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel_DateTime)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer2.Size = New System.Drawing.Size(1659, 269)
        Me.SplitContainer2.SplitterDistance = 364
        Me.SplitContainer2.TabIndex = 33
        '
        'Panel_DateTime
        '
        Me.Panel_DateTime.BackColor = System.Drawing.Color.White
        Me.Panel_DateTime.Controls.Add(Me.Bt_all)
        Me.Panel_DateTime.Controls.Add(Me.Lb_DateTimeSetup)
        Me.Panel_DateTime.Controls.Add(Me.DatePicker_HourFrom)
        Me.Panel_DateTime.Controls.Add(Me.Bt_Scroll)
        Me.Panel_DateTime.Controls.Add(Me.Bt_FromTo)
        Me.Panel_DateTime.Controls.Add(Me.ComboBox_Scroll)
        Me.Panel_DateTime.Controls.Add(Me.Lb_Scroll)
        Me.Panel_DateTime.Controls.Add(Me.ComboBox_Scale)
        Me.Panel_DateTime.Controls.Add(Me.Lb_Scale)
        Me.Panel_DateTime.Controls.Add(Me.Lb_DateTo)
        Me.Panel_DateTime.Controls.Add(Me.Lb_DateFrom)
        Me.Panel_DateTime.Controls.Add(Me.DatePicker_DateFrom)
        Me.Panel_DateTime.Controls.Add(Me.Bt_Scroll_Left)
        Me.Panel_DateTime.Controls.Add(Me.DatePicker_HourTo)
        Me.Panel_DateTime.Controls.Add(Me.Bt_Scroll_Right)
        Me.Panel_DateTime.Controls.Add(Me.DatePicker_DateTo)
        Me.Panel_DateTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_DateTime.Location = New System.Drawing.Point(0, 0)
        Me.Panel_DateTime.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel_DateTime.Name = "Panel_DateTime"
        Me.Panel_DateTime.Size = New System.Drawing.Size(362, 267)
        Me.Panel_DateTime.TabIndex = 1
        '
        'Bt_all
        '
        Me.Bt_all.Location = New System.Drawing.Point(193, 226)
        Me.Bt_all.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_all.Name = "Bt_all"
        Me.Bt_all.Size = New System.Drawing.Size(72, 30)
        Me.Bt_all.TabIndex = 129
        Me.Bt_all.Text = "Bt_all"
        Me.Bt_all.UseVisualStyleBackColor = True
        '
        'Lb_DateTimeSetup
        '
        Me.Lb_DateTimeSetup.BackColor = System.Drawing.Color.Gainsboro
        Me.Lb_DateTimeSetup.Dock = System.Windows.Forms.DockStyle.Top
        Me.Lb_DateTimeSetup.Location = New System.Drawing.Point(0, 0)
        Me.Lb_DateTimeSetup.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_DateTimeSetup.Name = "Lb_DateTimeSetup"
        Me.Lb_DateTimeSetup.Size = New System.Drawing.Size(362, 27)
        Me.Lb_DateTimeSetup.TabIndex = 128
        Me.Lb_DateTimeSetup.Text = "Lb_DateTimeSetup"
        Me.Lb_DateTimeSetup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DatePicker_HourFrom
        '
        Me.DatePicker_HourFrom.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DatePicker_HourFrom.Location = New System.Drawing.Point(249, 52)
        Me.DatePicker_HourFrom.Margin = New System.Windows.Forms.Padding(4)
        Me.DatePicker_HourFrom.Name = "DatePicker_HourFrom"
        Me.DatePicker_HourFrom.ShowUpDown = True
        Me.DatePicker_HourFrom.Size = New System.Drawing.Size(96, 23)
        Me.DatePicker_HourFrom.TabIndex = 127
        '
        'ComboBox_Scroll
        '
        Me.ComboBox_Scroll.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Scroll.FormattingEnabled = True
        Me.ComboBox_Scroll.Location = New System.Drawing.Point(112, 185)
        Me.ComboBox_Scroll.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_Scroll.Name = "ComboBox_Scroll"
        Me.ComboBox_Scroll.Size = New System.Drawing.Size(233, 24)
        Me.ComboBox_Scroll.TabIndex = 124
        '
        'Lb_Scroll
        '
        Me.Lb_Scroll.AutoSize = True
        Me.Lb_Scroll.Location = New System.Drawing.Point(12, 190)
        Me.Lb_Scroll.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Scroll.Name = "Lb_Scroll"
        Me.Lb_Scroll.Size = New System.Drawing.Size(67, 17)
        Me.Lb_Scroll.TabIndex = 123
        Me.Lb_Scroll.Text = "Lb_Scroll"
        '
        'ComboBox_Scale
        '
        Me.ComboBox_Scale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Scale.FormattingEnabled = True
        Me.ComboBox_Scale.Location = New System.Drawing.Point(112, 152)
        Me.ComboBox_Scale.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_Scale.Name = "ComboBox_Scale"
        Me.ComboBox_Scale.Size = New System.Drawing.Size(233, 24)
        Me.ComboBox_Scale.TabIndex = 122
        '
        'Lb_Scale
        '
        Me.Lb_Scale.AutoSize = True
        Me.Lb_Scale.Location = New System.Drawing.Point(12, 157)
        Me.Lb_Scale.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Scale.Name = "Lb_Scale"
        Me.Lb_Scale.Size = New System.Drawing.Size(67, 17)
        Me.Lb_Scale.TabIndex = 121
        Me.Lb_Scale.Text = "Lb_Scale"
        '
        'Lb_DateTo
        '
        Me.Lb_DateTo.AutoSize = True
        Me.Lb_DateTo.Location = New System.Drawing.Point(12, 86)
        Me.Lb_DateTo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_DateTo.Name = "Lb_DateTo"
        Me.Lb_DateTo.Size = New System.Drawing.Size(79, 17)
        Me.Lb_DateTo.TabIndex = 120
        Me.Lb_DateTo.Text = "Lb_DateTo"
        '
        'Lb_DateFrom
        '
        Me.Lb_DateFrom.AutoSize = True
        Me.Lb_DateFrom.Location = New System.Drawing.Point(12, 55)
        Me.Lb_DateFrom.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_DateFrom.Name = "Lb_DateFrom"
        Me.Lb_DateFrom.Size = New System.Drawing.Size(94, 17)
        Me.Lb_DateFrom.TabIndex = 119
        Me.Lb_DateFrom.Text = "Lb_DateFrom"
        '
        'DatePicker_DateFrom
        '
        Me.DatePicker_DateFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DatePicker_DateFrom.Location = New System.Drawing.Point(112, 52)
        Me.DatePicker_DateFrom.Margin = New System.Windows.Forms.Padding(4)
        Me.DatePicker_DateFrom.Name = "DatePicker_DateFrom"
        Me.DatePicker_DateFrom.Size = New System.Drawing.Size(128, 23)
        Me.DatePicker_DateFrom.TabIndex = 91
        '
        'DatePicker_HourTo
        '
        Me.DatePicker_HourTo.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DatePicker_HourTo.Location = New System.Drawing.Point(249, 83)
        Me.DatePicker_HourTo.Margin = New System.Windows.Forms.Padding(4)
        Me.DatePicker_HourTo.Name = "DatePicker_HourTo"
        Me.DatePicker_HourTo.ShowUpDown = True
        Me.DatePicker_HourTo.Size = New System.Drawing.Size(96, 23)
        Me.DatePicker_HourTo.TabIndex = 94
        '
        'DatePicker_DateTo
        '
        Me.DatePicker_DateTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DatePicker_DateTo.Location = New System.Drawing.Point(112, 83)
        Me.DatePicker_DateTo.Margin = New System.Windows.Forms.Padding(4)
        Me.DatePicker_DateTo.Name = "DatePicker_DateTo"
        Me.DatePicker_DateTo.Size = New System.Drawing.Size(128, 23)
        Me.DatePicker_DateTo.TabIndex = 93
        '
        'SplitContainer4
        '
        Me.SplitContainer4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.Panel1)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Panel2)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer4.Size = New System.Drawing.Size(1291, 269)
        Me.SplitContainer4.SplitterDistance = 257
        Me.SplitContainer4.TabIndex = 34
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 82)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(255, 185)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.Controls.Add(Me.Bt_Reload)
        Me.Panel3.Controls.Add(Me.Bt_Apply)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 126)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(255, 59)
        Me.Panel3.TabIndex = 35
        '
        'Bt_Reload
        '
        Me.Bt_Reload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_Reload.Location = New System.Drawing.Point(77, 18)
        Me.Bt_Reload.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Reload.Name = "Bt_Reload"
        Me.Bt_Reload.Size = New System.Drawing.Size(72, 30)
        Me.Bt_Reload.TabIndex = 128
        Me.Bt_Reload.Text = "Bt_Reload"
        Me.Bt_Reload.UseVisualStyleBackColor = True
        '
        'Bt_Apply
        '
        Me.Bt_Apply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_Apply.Location = New System.Drawing.Point(157, 18)
        Me.Bt_Apply.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Apply.Name = "Bt_Apply"
        Me.Bt_Apply.Size = New System.Drawing.Size(72, 30)
        Me.Bt_Apply.TabIndex = 127
        Me.Bt_Apply.Text = "Bt_Apply"
        Me.Bt_Apply.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.CB_Yaxis)
        Me.Panel2.Controls.Add(Me.CB_MultiGraphs)
        Me.Panel2.Controls.Add(Me.Lb_measList)
        Me.Panel2.Controls.Add(Me.CB_CheckAll)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(255, 82)
        Me.Panel2.TabIndex = 1
        '
        'CB_Yaxis
        '
        Me.CB_Yaxis.AutoSize = True
        Me.CB_Yaxis.Location = New System.Drawing.Point(147, 37)
        Me.CB_Yaxis.Name = "CB_Yaxis"
        Me.CB_Yaxis.Size = New System.Drawing.Size(86, 21)
        Me.CB_Yaxis.TabIndex = 133
        Me.CB_Yaxis.Text = "CB_Yaxis"
        Me.CB_Yaxis.UseVisualStyleBackColor = True
        '
        'CB_MultiGraphs
        '
        Me.CB_MultiGraphs.AutoSize = True
        Me.CB_MultiGraphs.Location = New System.Drawing.Point(12, 37)
        Me.CB_MultiGraphs.Name = "CB_MultiGraphs"
        Me.CB_MultiGraphs.Size = New System.Drawing.Size(129, 21)
        Me.CB_MultiGraphs.TabIndex = 131
        Me.CB_MultiGraphs.Text = "CB_MultiGraphs"
        Me.CB_MultiGraphs.UseVisualStyleBackColor = True
        '
        'Lb_measList
        '
        Me.Lb_measList.BackColor = System.Drawing.Color.Gainsboro
        Me.Lb_measList.Dock = System.Windows.Forms.DockStyle.Top
        Me.Lb_measList.Location = New System.Drawing.Point(0, 0)
        Me.Lb_measList.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_measList.Name = "Lb_measList"
        Me.Lb_measList.Size = New System.Drawing.Size(255, 27)
        Me.Lb_measList.TabIndex = 129
        Me.Lb_measList.Text = "Lb_measList"
        Me.Lb_measList.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CB_CheckAll
        '
        Me.CB_CheckAll.AutoSize = True
        Me.CB_CheckAll.Location = New System.Drawing.Point(12, 57)
        Me.CB_CheckAll.Name = "CB_CheckAll"
        Me.CB_CheckAll.Size = New System.Drawing.Size(107, 21)
        Me.CB_CheckAll.TabIndex = 132
        Me.CB_CheckAll.Text = "CB_CheckAll"
        Me.CB_CheckAll.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        Me.SplitContainer3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.DataGridViewDati)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.DataGridViewStatistica)
        Me.SplitContainer3.Size = New System.Drawing.Size(1030, 269)
        Me.SplitContainer3.SplitterDistance = 144
        Me.SplitContainer3.TabIndex = 33
        '
        'DataGridViewDati
        '
        Me.DataGridViewDati.AllowUserToAddRows = False
        Me.DataGridViewDati.AllowUserToResizeColumns = False
        Me.DataGridViewDati.AllowUserToResizeRows = False
        Me.DataGridViewDati.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewDati.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridViewDati.CausesValidation = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewDati.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewDati.ColumnHeadersHeight = 30
        Me.DataGridViewDati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewDati.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewDati.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewDati.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridViewDati.Name = "DataGridViewDati"
        Me.DataGridViewDati.ReadOnly = True
        Me.DataGridViewDati.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewDati.Size = New System.Drawing.Size(1028, 142)
        Me.DataGridViewDati.TabIndex = 32
        '
        'DataGridViewStatistica
        '
        Me.DataGridViewStatistica.AllowUserToAddRows = False
        Me.DataGridViewStatistica.AllowUserToDeleteRows = False
        Me.DataGridViewStatistica.AllowUserToResizeColumns = False
        Me.DataGridViewStatistica.AllowUserToResizeRows = False
        Me.DataGridViewStatistica.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridViewStatistica.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridViewStatistica.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewStatistica.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewStatistica.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewStatistica.ColumnHeadersHeight = 30
        Me.DataGridViewStatistica.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridViewStatistica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewStatistica.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewStatistica.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewStatistica.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridViewStatistica.MultiSelect = False
        Me.DataGridViewStatistica.Name = "DataGridViewStatistica"
        Me.DataGridViewStatistica.ReadOnly = True
        Me.DataGridViewStatistica.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewStatistica.Size = New System.Drawing.Size(1028, 119)
        Me.DataGridViewStatistica.TabIndex = 34
        '
        'Panel_MultiGraphs
        '
        Me.Panel_MultiGraphs.AutoScroll = True
        Me.Panel_MultiGraphs.BackColor = System.Drawing.SystemColors.Control
        Me.Panel_MultiGraphs.Location = New System.Drawing.Point(0, 0)
        Me.Panel_MultiGraphs.Name = "Panel_MultiGraphs"
        Me.Panel_MultiGraphs.Size = New System.Drawing.Size(570, 359)
        Me.Panel_MultiGraphs.TabIndex = 36
        '
        'Panel_SingleGraph
        '
        Me.Panel_SingleGraph.AutoScroll = True
        Me.Panel_SingleGraph.BackColor = System.Drawing.SystemColors.Control
        Me.Panel_SingleGraph.Location = New System.Drawing.Point(666, 0)
        Me.Panel_SingleGraph.Name = "Panel_SingleGraph"
        Me.Panel_SingleGraph.Size = New System.Drawing.Size(447, 359)
        Me.Panel_SingleGraph.TabIndex = 37
        '
        'StatusStrip
        '
        Me.StatusStrip.AutoSize = False
        Me.StatusStrip.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MySQL_status, Me.MySQL_data})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 696)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip.Size = New System.Drawing.Size(1659, 30)
        Me.StatusStrip.TabIndex = 40
        Me.StatusStrip.Text = "StatusStrip"
        '
        'MySQL_status
        '
        Me.MySQL_status.BackColor = System.Drawing.Color.Transparent
        Me.MySQL_status.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.MySQL_status.Name = "MySQL_status"
        Me.MySQL_status.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.MySQL_status.Size = New System.Drawing.Size(121, 25)
        Me.MySQL_status.Text = "MySQL_status"
        '
        'MySQL_data
        '
        Me.MySQL_data.Name = "MySQL_data"
        Me.MySQL_data.Size = New System.Drawing.Size(87, 25)
        Me.MySQL_data.Text = "MySQL_data"
        '
        'Bt_Scroll
        '
        Me.Bt_Scroll.Image = My.Resources.Resources.m_merged_24
        Me.Bt_Scroll.Location = New System.Drawing.Point(273, 226)
        Me.Bt_Scroll.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Scroll.Name = "Bt_Scroll"
        Me.Bt_Scroll.Size = New System.Drawing.Size(72, 30)
        Me.Bt_Scroll.TabIndex = 126
        Me.Bt_Scroll.Text = "Bt_Scroll"
        Me.Bt_Scroll.UseVisualStyleBackColor = True
        '
        'Bt_FromTo
        '
        Me.Bt_FromTo.Image = My.Resources.Resources.m_merged
        Me.Bt_FromTo.Location = New System.Drawing.Point(275, 115)
        Me.Bt_FromTo.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_FromTo.Name = "Bt_FromTo"
        Me.Bt_FromTo.Size = New System.Drawing.Size(72, 30)
        Me.Bt_FromTo.TabIndex = 125
        Me.Bt_FromTo.Text = "Bt_FromTo"
        Me.Bt_FromTo.UseVisualStyleBackColor = True
        '
        'Bt_Scroll_Left
        '
        Me.Bt_Scroll_Left.Image = My.Resources.Resources.media_play_rotate_24
        Me.Bt_Scroll_Left.Location = New System.Drawing.Point(110, 226)
        Me.Bt_Scroll_Left.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Scroll_Left.Name = "Bt_Scroll_Left"
        Me.Bt_Scroll_Left.Size = New System.Drawing.Size(32, 30)
        Me.Bt_Scroll_Left.TabIndex = 118
        Me.Bt_Scroll_Left.UseVisualStyleBackColor = True
        '
        'Bt_Scroll_Right
        '
        Me.Bt_Scroll_Right.Image = My.Resources.Resources.media_play_24
        Me.Bt_Scroll_Right.Location = New System.Drawing.Point(150, 226)
        Me.Bt_Scroll_Right.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Scroll_Right.Name = "Bt_Scroll_Right"
        Me.Bt_Scroll_Right.Size = New System.Drawing.Size(32, 30)
        Me.Bt_Scroll_Right.TabIndex = 117
        Me.Bt_Scroll_Right.UseVisualStyleBackColor = True
        '
        'TSB_environments
        '
        Me.TSB_environments.AccessibleName = ""
        Me.TSB_environments.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSB_pmv_index, Me.TSB_dr_index, Me.TSB_cold_index, Me.TSB_wbgt_index, Me.TSB_hot_index})
        Me.TSB_environments.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.TSB_environments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TSB_environments.Image = My.Resources.Resources.environment_32
        Me.TSB_environments.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_environments.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TSB_environments.Name = "TSB_environments"
        Me.TSB_environments.Size = New System.Drawing.Size(134, 57)
        Me.TSB_environments.Tag = ""
        Me.TSB_environments.Text = "TSB_environments"
        Me.TSB_environments.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSB_pmv_index
        '
        Me.TSB_pmv_index.Image = My.Resources.Resources.object_cube_green_32
        Me.TSB_pmv_index.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_pmv_index.Name = "TSB_pmv_index"
        Me.TSB_pmv_index.Size = New System.Drawing.Size(191, 38)
        Me.TSB_pmv_index.Text = "TSB_pmv_index"
        '
        'TSB_dr_index
        '
        Me.TSB_dr_index.Image = My.Resources.Resources.object_cube_green_32
        Me.TSB_dr_index.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_dr_index.Name = "TSB_dr_index"
        Me.TSB_dr_index.Size = New System.Drawing.Size(191, 38)
        Me.TSB_dr_index.Text = "TSB_dr_index"
        '
        'TSB_cold_index
        '
        Me.TSB_cold_index.Image = My.Resources.Resources.object_cube_blue_32
        Me.TSB_cold_index.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_cold_index.Name = "TSB_cold_index"
        Me.TSB_cold_index.Size = New System.Drawing.Size(191, 38)
        Me.TSB_cold_index.Text = "TSB_cold_index"
        '
        'TSB_wbgt_index
        '
        Me.TSB_wbgt_index.Image = My.Resources.Resources.object_cube_yellow_32
        Me.TSB_wbgt_index.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_wbgt_index.Name = "TSB_wbgt_index"
        Me.TSB_wbgt_index.Size = New System.Drawing.Size(191, 38)
        Me.TSB_wbgt_index.Text = "TSB_wbgt_index"
        '
        'TSB_hot_index
        '
        Me.TSB_hot_index.Image = My.Resources.Resources.object_cube_red_32
        Me.TSB_hot_index.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_hot_index.Name = "TSB_hot_index"
        Me.TSB_hot_index.Size = New System.Drawing.Size(191, 38)
        Me.TSB_hot_index.Text = "TSB_hot_index"
        '
        'TSB_stat
        '
        Me.TSB_stat.AccessibleName = ""
        Me.TSB_stat.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.TSB_stat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TSB_stat.Image = My.Resources.Resources.spreadsheet_sum_32
        Me.TSB_stat.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_stat.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TSB_stat.Name = "TSB_stat"
        Me.TSB_stat.Size = New System.Drawing.Size(64, 57)
        Me.TSB_stat.Tag = ""
        Me.TSB_stat.Text = "TSB_stat"
        Me.TSB_stat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSB_graph
        '
        Me.TSB_graph.AccessibleName = ""
        Me.TSB_graph.DropDownButtonWidth = 25
        Me.TSB_graph.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSB_graph_setup})
        Me.TSB_graph.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.TSB_graph.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TSB_graph.Image = My.Resources.Resources.chart_area_32
        Me.TSB_graph.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_graph.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TSB_graph.Name = "TSB_graph"
        Me.TSB_graph.Size = New System.Drawing.Size(103, 57)
        Me.TSB_graph.Tag = ""
        Me.TSB_graph.Text = "TSB_graph"
        Me.TSB_graph.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSB_graph_setup
        '
        Me.TSB_graph_setup.Image = My.Resources.Resources.gearwheel_32
        Me.TSB_graph_setup.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_graph_setup.Name = "TSB_graph_setup"
        Me.TSB_graph_setup.Size = New System.Drawing.Size(198, 38)
        Me.TSB_graph_setup.Text = "TSB_graph_setup"
        '
        'TSB_exit
        '
        Me.TSB_exit.AccessibleName = ""
        Me.TSB_exit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSB_exit.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.TSB_exit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TSB_exit.Image = My.Resources.Resources.door_exit_32
        Me.TSB_exit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_exit.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TSB_exit.Name = "TSB_exit"
        Me.TSB_exit.Size = New System.Drawing.Size(62, 57)
        Me.TSB_exit.Tag = ""
        Me.TSB_exit.Text = "TSB_exit"
        Me.TSB_exit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSB_filesplit
        '
        Me.TSB_filesplit.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.TSB_filesplit.Image = My.Resources.Resources.filecut_32
        Me.TSB_filesplit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_filesplit.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TSB_filesplit.Name = "TSB_filesplit"
        Me.TSB_filesplit.Size = New System.Drawing.Size(83, 57)
        Me.TSB_filesplit.Text = "TSB_filesplit"
        Me.TSB_filesplit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSB_report
        '
        Me.TSB_report.AccessibleName = ""
        Me.TSB_report.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.TSB_report.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TSB_report.Image = My.Resources.Resources.printer_32
        Me.TSB_report.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_report.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TSB_report.Name = "TSB_report"
        Me.TSB_report.Size = New System.Drawing.Size(79, 57)
        Me.TSB_report.Tag = ""
        Me.TSB_report.Text = "TSB_report"
        Me.TSB_report.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSB_excel
        '
        Me.TSB_excel.DropDownButtonWidth = 25
        Me.TSB_excel.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSB_excel_setup})
        Me.TSB_excel.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.TSB_excel.Image = My.Resources.Resources.spreadsheet_data_32
        Me.TSB_excel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_excel.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TSB_excel.Name = "TSB_excel"
        Me.TSB_excel.Size = New System.Drawing.Size(96, 57)
        Me.TSB_excel.Text = "TSB_excel"
        Me.TSB_excel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSB_excel_setup
        '
        Me.TSB_excel_setup.Image = My.Resources.Resources.window_gear_32
        Me.TSB_excel_setup.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_excel_setup.Name = "TSB_excel_setup"
        Me.TSB_excel_setup.Size = New System.Drawing.Size(191, 38)
        Me.TSB_excel_setup.Text = "TSB_excel_setup"
        '
        'TSL_logo
        '
        Me.TSL_logo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSL_logo.AutoSize = False
        Me.TSL_logo.BackColor = System.Drawing.Color.Transparent
        Me.TSL_logo.BackgroundImage = My.Resources.Resources.galdetix_300x57_proporzioni
        Me.TSL_logo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.TSL_logo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.TSL_logo.Image = My.Resources.Resources.galdetix_300x57_proporzioni
        Me.TSL_logo.Name = "TSL_logo"
        Me.TSL_logo.Size = New System.Drawing.Size(180, 57)
        '
        'Form_VisualizzaDati
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1659, 726)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Form_VisualizzaDati"
        Me.Text = "Form_VisualizzaDati"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.Panel_DateTime.ResumeLayout(False)
        Me.Panel_DateTime.PerformLayout()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.DataGridViewDati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewStatistica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
