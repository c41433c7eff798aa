<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAddGraph
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAddGraph))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ApplyToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ExitToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.DG_AddGraphs = New System.Windows.Forms.DataGridView()
        Me.colorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.DG_AddedGraphs = New System.Windows.Forms.DataGridView()
        Me.Lb_Name_Collection = New System.Windows.Forms.Label()
        Me.Tb_Col_Collection = New System.Windows.Forms.TextBox()
        Me.CB_1Axis = New System.Windows.Forms.CheckBox()
        Me.CB_2Axis = New System.Windows.Forms.CheckBox()
        Me.TB_1Axis_MIN = New System.Windows.Forms.TextBox()
        Me.Lb_MIN = New System.Windows.Forms.Label()
        Me.Lb_MAX = New System.Windows.Forms.Label()
        Me.TB_1Axis_MAX = New System.Windows.Forms.TextBox()
        Me.TB_2Axis_MAX = New System.Windows.Forms.TextBox()
        Me.TB_2Axis_MIN = New System.Windows.Forms.TextBox()
        Me.Lb_Auto = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Lb_Col_Collection = New System.Windows.Forms.Label()
        Me.Bt_Add = New System.Windows.Forms.Button()
        Me.Bt_Del = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DG_AddGraphs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_AddedGraphs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ApplyToolStripButton, Me.ExitToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1484, 60)
        Me.ToolStrip1.TabIndex = 34
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ApplyToolStripButton
        '
        Me.ApplyToolStripButton.AccessibleName = ""
        Me.ApplyToolStripButton.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ApplyToolStripButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ApplyToolStripButton.Image = My.Resources.Resources.ok_green_32
        Me.ApplyToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ApplyToolStripButton.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ApplyToolStripButton.Name = "ApplyToolStripButton"
        Me.ApplyToolStripButton.Size = New System.Drawing.Size(48, 57)
        Me.ApplyToolStripButton.Tag = ""
        Me.ApplyToolStripButton.Text = "Apply"
        Me.ApplyToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ApplyToolStripButton.ToolTipText = "Ambienti moderati"
        '
        'ExitToolStripButton
        '
        Me.ExitToolStripButton.AccessibleName = ""
        Me.ExitToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ExitToolStripButton.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ExitToolStripButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExitToolStripButton.Image = My.Resources.Resources.door_exit_32
        Me.ExitToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExitToolStripButton.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ExitToolStripButton.Name = "ExitToolStripButton"
        Me.ExitToolStripButton.Size = New System.Drawing.Size(36, 57)
        Me.ExitToolStripButton.Tag = ""
        Me.ExitToolStripButton.Text = "Exit"
        Me.ExitToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ExitToolStripButton.ToolTipText = "Ambienti moderati"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 661)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1484, 22)
        Me.StatusStrip1.TabIndex = 35
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'DG_AddGraphs
        '
        Me.DG_AddGraphs.AllowUserToAddRows = False
        Me.DG_AddGraphs.AllowUserToDeleteRows = False
        Me.DG_AddGraphs.AllowUserToOrderColumns = True
        Me.DG_AddGraphs.AllowUserToResizeRows = False
        Me.DG_AddGraphs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DG_AddGraphs.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DG_AddGraphs.BackgroundColor = System.Drawing.Color.White
        Me.DG_AddGraphs.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_AddGraphs.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightSkyBlue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_AddGraphs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DG_AddGraphs.ColumnHeadersHeight = 25
        Me.DG_AddGraphs.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DG_AddGraphs.GridColor = System.Drawing.SystemColors.Control
        Me.DG_AddGraphs.Location = New System.Drawing.Point(0, 30)
        Me.DG_AddGraphs.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_AddGraphs.MultiSelect = False
        Me.DG_AddGraphs.Name = "DG_AddGraphs"
        Me.DG_AddGraphs.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.NullValue = Nothing
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_AddGraphs.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DG_AddGraphs.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_AddGraphs.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DG_AddGraphs.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_AddGraphs.RowTemplate.Height = 25
        Me.DG_AddGraphs.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_AddGraphs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_AddGraphs.Size = New System.Drawing.Size(300, 436)
        Me.DG_AddGraphs.TabIndex = 36
        '
        'DG_AddedGraphs
        '
        Me.DG_AddedGraphs.AllowUserToAddRows = False
        Me.DG_AddedGraphs.AllowUserToDeleteRows = False
        Me.DG_AddedGraphs.AllowUserToOrderColumns = True
        Me.DG_AddedGraphs.AllowUserToResizeRows = False
        Me.DG_AddedGraphs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DG_AddedGraphs.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DG_AddedGraphs.BackgroundColor = System.Drawing.Color.White
        Me.DG_AddedGraphs.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_AddedGraphs.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightSkyBlue
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_AddedGraphs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DG_AddedGraphs.ColumnHeadersHeight = 25
        Me.DG_AddedGraphs.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DG_AddedGraphs.GridColor = System.Drawing.SystemColors.Control
        Me.DG_AddedGraphs.Location = New System.Drawing.Point(390, 30)
        Me.DG_AddedGraphs.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_AddedGraphs.MultiSelect = False
        Me.DG_AddedGraphs.Name = "DG_AddedGraphs"
        Me.DG_AddedGraphs.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.NullValue = Nothing
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_AddedGraphs.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DG_AddedGraphs.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_AddedGraphs.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DG_AddedGraphs.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_AddedGraphs.RowTemplate.Height = 25
        Me.DG_AddedGraphs.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_AddedGraphs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DG_AddedGraphs.Size = New System.Drawing.Size(1094, 436)
        Me.DG_AddedGraphs.TabIndex = 39
        '
        'Lb_Name_Collection
        '
        Me.Lb_Name_Collection.AutoSize = True
        Me.Lb_Name_Collection.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Name_Collection.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Lb_Name_Collection.Location = New System.Drawing.Point(12, 4)
        Me.Lb_Name_Collection.Name = "Lb_Name_Collection"
        Me.Lb_Name_Collection.Size = New System.Drawing.Size(156, 20)
        Me.Lb_Name_Collection.TabIndex = 40
        Me.Lb_Name_Collection.Text = "Lb_Name_Collection"
        Me.Lb_Name_Collection.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tb_Col_Collection
        '
        Me.Tb_Col_Collection.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Tb_Col_Collection.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Tb_Col_Collection.Location = New System.Drawing.Point(12, 26)
        Me.Tb_Col_Collection.MaxLength = 100
        Me.Tb_Col_Collection.Name = "Tb_Col_Collection"
        Me.Tb_Col_Collection.Size = New System.Drawing.Size(288, 26)
        Me.Tb_Col_Collection.TabIndex = 41
        '
        'CB_1Axis
        '
        Me.CB_1Axis.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CB_1Axis.AutoSize = True
        Me.CB_1Axis.Location = New System.Drawing.Point(156, 32)
        Me.CB_1Axis.Name = "CB_1Axis"
        Me.CB_1Axis.Size = New System.Drawing.Size(86, 21)
        Me.CB_1Axis.TabIndex = 42
        Me.CB_1Axis.Text = "CB_1Axis"
        Me.CB_1Axis.UseVisualStyleBackColor = True
        '
        'CB_2Axis
        '
        Me.CB_2Axis.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CB_2Axis.AutoSize = True
        Me.CB_2Axis.Location = New System.Drawing.Point(156, 61)
        Me.CB_2Axis.Name = "CB_2Axis"
        Me.CB_2Axis.Size = New System.Drawing.Size(86, 21)
        Me.CB_2Axis.TabIndex = 43
        Me.CB_2Axis.Text = "CB_2Axis"
        Me.CB_2Axis.UseVisualStyleBackColor = True
        '
        'TB_1Axis_MIN
        '
        Me.TB_1Axis_MIN.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_1Axis_MIN.Location = New System.Drawing.Point(258, 32)
        Me.TB_1Axis_MIN.Name = "TB_1Axis_MIN"
        Me.TB_1Axis_MIN.Size = New System.Drawing.Size(84, 23)
        Me.TB_1Axis_MIN.TabIndex = 44
        '
        'Lb_MIN
        '
        Me.Lb_MIN.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_MIN.AutoSize = True
        Me.Lb_MIN.Location = New System.Drawing.Point(272, 6)
        Me.Lb_MIN.Name = "Lb_MIN"
        Me.Lb_MIN.Size = New System.Drawing.Size(56, 17)
        Me.Lb_MIN.TabIndex = 45
        Me.Lb_MIN.Text = "Lb_MIN"
        Me.Lb_MIN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_MAX
        '
        Me.Lb_MAX.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_MAX.AutoSize = True
        Me.Lb_MAX.Location = New System.Drawing.Point(484, 6)
        Me.Lb_MAX.Name = "Lb_MAX"
        Me.Lb_MAX.Size = New System.Drawing.Size(61, 17)
        Me.Lb_MAX.TabIndex = 47
        Me.Lb_MAX.Text = "Lb_MAX"
        Me.Lb_MAX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_1Axis_MAX
        '
        Me.TB_1Axis_MAX.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_1Axis_MAX.Location = New System.Drawing.Point(349, 32)
        Me.TB_1Axis_MAX.Name = "TB_1Axis_MAX"
        Me.TB_1Axis_MAX.Size = New System.Drawing.Size(331, 23)
        Me.TB_1Axis_MAX.TabIndex = 46
        '
        'TB_2Axis_MAX
        '
        Me.TB_2Axis_MAX.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_2Axis_MAX.Location = New System.Drawing.Point(349, 60)
        Me.TB_2Axis_MAX.Name = "TB_2Axis_MAX"
        Me.TB_2Axis_MAX.Size = New System.Drawing.Size(331, 23)
        Me.TB_2Axis_MAX.TabIndex = 49
        '
        'TB_2Axis_MIN
        '
        Me.TB_2Axis_MIN.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_2Axis_MIN.Location = New System.Drawing.Point(258, 60)
        Me.TB_2Axis_MIN.Name = "TB_2Axis_MIN"
        Me.TB_2Axis_MIN.Size = New System.Drawing.Size(84, 23)
        Me.TB_2Axis_MIN.TabIndex = 48
        '
        'Lb_Auto
        '
        Me.Lb_Auto.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_Auto.AutoSize = True
        Me.Lb_Auto.Location = New System.Drawing.Point(169, 6)
        Me.Lb_Auto.Name = "Lb_Auto"
        Me.Lb_Auto.Size = New System.Drawing.Size(61, 17)
        Me.Lb_Auto.TabIndex = 50
        Me.Lb_Auto.Text = "Lb_Auto"
        Me.Lb_Auto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 41.76245!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 31.99234!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.24521!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 336.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_MAX, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_MIN, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_Auto, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TB_1Axis_MAX, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TB_2Axis_MAX, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TB_1Axis_MIN, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TB_2Axis_MIN, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CB_1Axis, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CB_2Axis, 1, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 23)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(684, 87)
        Me.TableLayoutPanel1.TabIndex = 51
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(47, 63)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 17)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "Label5"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(47, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 17)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "Label4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Lb_Col_Collection)
        Me.Panel2.Controls.Add(Me.DG_AddGraphs)
        Me.Panel2.Controls.Add(Me.Bt_Add)
        Me.Panel2.Controls.Add(Me.Bt_Del)
        Me.Panel2.Controls.Add(Me.DG_AddedGraphs)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 195)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1484, 466)
        Me.Panel2.TabIndex = 52
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Red
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(296, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 25)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "PANEL2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'Lb_Col_Collection
        '
        Me.Lb_Col_Collection.BackColor = System.Drawing.Color.Gainsboro
        Me.Lb_Col_Collection.Dock = System.Windows.Forms.DockStyle.Top
        Me.Lb_Col_Collection.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Lb_Col_Collection.Location = New System.Drawing.Point(0, 0)
        Me.Lb_Col_Collection.Name = "Lb_Col_Collection"
        Me.Lb_Col_Collection.Size = New System.Drawing.Size(1484, 30)
        Me.Lb_Col_Collection.TabIndex = 57
        Me.Lb_Col_Collection.Text = "Lb_Col_Collection"
        Me.Lb_Col_Collection.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bt_Add
        '
        Me.Bt_Add.Image = My.Resources.Resources.navigate_right_32
        Me.Bt_Add.Location = New System.Drawing.Point(307, 70)
        Me.Bt_Add.Name = "Bt_Add"
        Me.Bt_Add.Size = New System.Drawing.Size(76, 55)
        Me.Bt_Add.TabIndex = 37
        Me.Bt_Add.Text = "Bt_Add"
        Me.Bt_Add.UseVisualStyleBackColor = True
        '
        'Bt_Del
        '
        Me.Bt_Del.Image = My.Resources.Resources.navigate_left2_32
        Me.Bt_Del.Location = New System.Drawing.Point(307, 131)
        Me.Bt_Del.Name = "Bt_Del"
        Me.Bt_Del.Size = New System.Drawing.Size(76, 55)
        Me.Bt_Del.TabIndex = 38
        Me.Bt_Del.Text = "Bt_Del"
        Me.Bt_Del.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel3.Location = New System.Drawing.Point(378, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1094, 129)
        Me.Panel3.TabIndex = 56
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label3.Location = New System.Drawing.Point(12, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 20)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "Label3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Lb_Name_Collection)
        Me.Panel1.Controls.Add(Me.Tb_Col_Collection)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 60)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1484, 135)
        Me.Panel1.TabIndex = 53
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Red
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 25)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "PANEL1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.Visible = False
        '
        'imageList1
        '
        Me.imageList1.ImageStream = CType(resources.GetObject("imageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.imageList1.Images.SetKeyName(0, "folder_16.png")
        Me.imageList1.Images.SetKeyName(1, "folder_open_16.png")
        Me.imageList1.Images.SetKeyName(2, "photographic_filters.ico")
        Me.imageList1.Images.SetKeyName(3, "chart_16.png")
        Me.imageList1.Images.SetKeyName(4, "coordinata_y_16.png")
        '
        'FormAddGraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1484, 683)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FormAddGraph"
        Me.Text = "FormAddGraph"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DG_AddGraphs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_AddedGraphs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ApplyToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ExitToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Public WithEvents DG_AddGraphs As System.Windows.Forms.DataGridView
    Private WithEvents colorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Bt_Add As Button
    Friend WithEvents Bt_Del As Button
    Public WithEvents DG_AddedGraphs As DataGridView
    Friend WithEvents Lb_Name_Collection As Label
    Friend WithEvents Tb_Col_Collection As TextBox
    Friend WithEvents CB_1Axis As CheckBox
    Friend WithEvents CB_2Axis As CheckBox
    Friend WithEvents TB_1Axis_MIN As TextBox
    Friend WithEvents Lb_MIN As Label
    Friend WithEvents Lb_MAX As Label
    Friend WithEvents TB_1Axis_MAX As TextBox
    Friend WithEvents TB_2Axis_MAX As TextBox
    Friend WithEvents TB_2Axis_MIN As TextBox
    Friend WithEvents Lb_Auto As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Lb_Col_Collection As Label
    Private WithEvents imageList1 As ImageList
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
End Class
