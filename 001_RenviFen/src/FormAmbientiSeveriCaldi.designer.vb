<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAmbientiSeveriCaldi
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAmbientiSeveriCaldi))
        Me.Label_1 = New System.Windows.Forms.Label
        Me.L_14 = New System.Windows.Forms.Label
        Me.Label_16 = New System.Windows.Forms.Label
        Me.Label_13 = New System.Windows.Forms.Label
        Me.L_12 = New System.Windows.Forms.Label
        Me.Label_5 = New System.Windows.Forms.Label
        Me.Label_4 = New System.Windows.Forms.Label
        Me.TextBox_2 = New System.Windows.Forms.TextBox
        Me.TextBox_1 = New System.Windows.Forms.TextBox
        Me.Label_2 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label_17 = New System.Windows.Forms.Label
        Me.DataGridView_1 = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label_11 = New System.Windows.Forms.Label
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Bt_save = New System.Windows.Forms.Button
        Me.Bt_report = New System.Windows.Forms.Button
        Me.Bt_exit = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.DataGridViewStatistica = New System.Windows.Forms.DataGridView
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.Lb_sy_Ta = New System.Windows.Forms.Label
        Me.Lb_sy_Tg = New System.Windows.Forms.Label
        Me.Lb_sy_Tr = New System.Windows.Forms.Label
        Me.Lb_sy_Va = New System.Windows.Forms.Label
        Me.Lb_sy_RH = New System.Windows.Forms.Label
        Me.Lb_text_Ta = New System.Windows.Forms.Label
        Me.Lb_text_Tg = New System.Windows.Forms.Label
        Me.Lb_text_Tr = New System.Windows.Forms.Label
        Me.Lb_text_Va = New System.Windows.Forms.Label
        Me.Lb_text_RH = New System.Windows.Forms.Label
        Me.Lb_val_Ta = New System.Windows.Forms.Label
        Me.Lb_val_Tg = New System.Windows.Forms.Label
        Me.Lb_val_Tr = New System.Windows.Forms.Label
        Me.Lb_val_Va = New System.Windows.Forms.Label
        Me.Lb_val_RH = New System.Windows.Forms.Label
        Me.Lb_data = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.Label_6 = New System.Windows.Forms.Label
        Me.Label_12 = New System.Windows.Forms.Label
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.Label_30 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel3.SuspendLayout()
        CType(Me.DataGridView_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.DataGridViewStatistica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label_1
        '
        Me.Label_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_1.BackColor = System.Drawing.Color.White
        Me.Label_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_1.Location = New System.Drawing.Point(0, 0)
        Me.Label_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_1.Name = "Label_1"
        Me.Label_1.Size = New System.Drawing.Size(1056, 37)
        Me.Label_1.TabIndex = 1
        Me.Label_1.Text = "Label_1"
        Me.Label_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'TextBox_2
        '
        Me.TextBox_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Left) _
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
        Me.TextBox_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Left) _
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
        'Label_2
        '
        Me.Label_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Label_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_2.ForeColor = System.Drawing.Color.White
        Me.Label_2.Location = New System.Drawing.Point(0, 0)
        Me.Label_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_2.Name = "Label_2"
        Me.Label_2.Size = New System.Drawing.Size(588, 28)
        Me.Label_2.TabIndex = 8
        Me.Label_2.Text = "Label_2"
        Me.Label_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label_17)
        Me.Panel3.Controls.Add(Me.DataGridView_1)
        Me.Panel3.Controls.Add(Me.Label_2)
        Me.Panel3.Location = New System.Drawing.Point(12, 236)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(587, 446)
        Me.Panel3.TabIndex = 9
        '
        'Label_17
        '
        Me.Label_17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_17.BackColor = System.Drawing.Color.White
        Me.Label_17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_17.ForeColor = System.Drawing.Color.Black
        Me.Label_17.Location = New System.Drawing.Point(0, 30)
        Me.Label_17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_17.Name = "Label_17"
        Me.Label_17.Size = New System.Drawing.Size(584, 53)
        Me.Label_17.TabIndex = 106
        Me.Label_17.Text = "Label_17"
        Me.Label_17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DataGridView_1
        '
        Me.DataGridView_1.AllowUserToAddRows = False
        Me.DataGridView_1.AllowUserToDeleteRows = False
        Me.DataGridView_1.AllowUserToResizeColumns = False
        Me.DataGridView_1.AllowUserToResizeRows = False
        Me.DataGridView_1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView_1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView_1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView_1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView_1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DataGridView_1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.DataGridView_1.GridColor = System.Drawing.SystemColors.Control
        Me.DataGridView_1.Location = New System.Drawing.Point(0, 87)
        Me.DataGridView_1.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView_1.Name = "DataGridView_1"
        Me.DataGridView_1.ReadOnly = True
        Me.DataGridView_1.RowHeadersVisible = False
        Me.DataGridView_1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView_1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_1.Size = New System.Drawing.Size(584, 355)
        Me.DataGridView_1.TabIndex = 105
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        Me.Column3.HeaderText = "Column3"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Label_11
        '
        Me.Label_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Label_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_11.ForeColor = System.Drawing.Color.White
        Me.Label_11.Location = New System.Drawing.Point(0, 0)
        Me.Label_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_11.Name = "Label_11"
        Me.Label_11.Size = New System.Drawing.Size(440, 28)
        Me.Label_11.TabIndex = 93
        Me.Label_11.Text = "Label_11"
        Me.Label_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 233.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 93.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label25, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label46, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label45, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label44, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label29, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label43, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label42, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label28, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label27, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label26, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 1, 4)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 28)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 21.62162!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 18.01802!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.37037!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 21.2963!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(440, 199)
        Me.TableLayoutPanel2.TabIndex = 92
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(239, 11)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 17)
        Me.Label10.TabIndex = 126
        Me.Label10.Text = "Label10"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(239, 52)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(85, 17)
        Me.Label9.TabIndex = 126
        Me.Label9.Text = "Label9"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(5, 11)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(59, 17)
        Me.Label25.TabIndex = 97
        Me.Label25.Text = "Label25"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(239, 90)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 17)
        Me.Label8.TabIndex = 126
        Me.Label8.Text = "Label8"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(239, 127)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 17)
        Me.Label7.TabIndex = 126
        Me.Label7.Text = "Label7"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Me.Label46.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(333, 168)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(59, 17)
        Me.Label46.TabIndex = 125
        Me.Label46.Text = "Label46"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(333, 127)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(59, 17)
        Me.Label45.TabIndex = 124
        Me.Label45.Text = "Label45"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Me.Label44.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(333, 90)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(59, 17)
        Me.Label44.TabIndex = 123
        Me.Label44.Text = "Label44"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(5, 168)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(59, 17)
        Me.Label29.TabIndex = 101
        Me.Label29.Text = "Label29"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(333, 52)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(59, 17)
        Me.Label43.TabIndex = 122
        Me.Label43.Text = "Label43"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(333, 11)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(59, 17)
        Me.Label42.TabIndex = 121
        Me.Label42.Text = "Label42"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(5, 127)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(59, 17)
        Me.Label28.TabIndex = 100
        Me.Label28.Text = "Label28"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(5, 90)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(59, 17)
        Me.Label27.TabIndex = 99
        Me.Label27.Text = "Label27"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(5, 52)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(59, 17)
        Me.Label26.TabIndex = 98
        Me.Label26.Text = "Label26"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(239, 168)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 17)
        Me.Label3.TabIndex = 126
        Me.Label3.Text = "Label3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bt_save
        '
        Me.Bt_save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_save.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Bt_save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Bt_save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_save.ForeColor = System.Drawing.Color.White
        Me.Bt_save.Image = My.Resources.Resources.floppy_disk_32
        Me.Bt_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_save.Location = New System.Drawing.Point(425, 698)
        Me.Bt_save.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_save.Name = "Bt_save"
        Me.Bt_save.Size = New System.Drawing.Size(200, 50)
        Me.Bt_save.TabIndex = 105
        Me.Bt_save.Text = "Bt_save"
        Me.Bt_save.UseVisualStyleBackColor = False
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
        Me.Bt_report.Location = New System.Drawing.Point(633, 698)
        Me.Bt_report.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_report.Name = "Bt_report"
        Me.Bt_report.Size = New System.Drawing.Size(200, 50)
        Me.Bt_report.TabIndex = 5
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
        Me.Bt_exit.Location = New System.Drawing.Point(841, 698)
        Me.Bt_exit.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_exit.Name = "Bt_exit"
        Me.Bt_exit.Size = New System.Drawing.Size(200, 50)
        Me.Bt_exit.TabIndex = 6
        Me.Bt_exit.Text = "Bt_exit"
        Me.Bt_exit.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel2.Controls.Add(Me.Lb_data)
        Me.Panel2.Location = New System.Drawing.Point(12, 46)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(587, 182)
        Me.Panel2.TabIndex = 106
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.DataGridViewStatistica)
        Me.GroupBox4.Location = New System.Drawing.Point(366, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(98, 52)
        Me.GroupBox4.TabIndex = 108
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
        Me.DataGridViewStatistica.Size = New System.Drawing.Size(79, 22)
        Me.DataGridViewStatistica.TabIndex = 107
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.5!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.5!))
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
        Me.TableLayoutPanel3.RowCount = 5
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(587, 152)
        Me.TableLayoutPanel3.TabIndex = 1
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
        Me.Lb_sy_Ta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sy_Tg
        '
        Me.Lb_sy_Tg.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_sy_Tg.AutoSize = True
        Me.Lb_sy_Tg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_Tg.Location = New System.Drawing.Point(5, 37)
        Me.Lb_sy_Tg.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_sy_Tg.Name = "Lb_sy_Tg"
        Me.Lb_sy_Tg.Size = New System.Drawing.Size(71, 17)
        Me.Lb_sy_Tg.TabIndex = 63
        Me.Lb_sy_Tg.Text = "Lb_sy_Tg"
        Me.Lb_sy_Tg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sy_Tr
        '
        Me.Lb_sy_Tr.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_sy_Tr.AutoSize = True
        Me.Lb_sy_Tr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_Tr.Location = New System.Drawing.Point(5, 67)
        Me.Lb_sy_Tr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_sy_Tr.Name = "Lb_sy_Tr"
        Me.Lb_sy_Tr.Size = New System.Drawing.Size(68, 17)
        Me.Lb_sy_Tr.TabIndex = 65
        Me.Lb_sy_Tr.Text = "Lb_sy_Tr"
        Me.Lb_sy_Tr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sy_Va
        '
        Me.Lb_sy_Va.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_sy_Va.AutoSize = True
        Me.Lb_sy_Va.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_Va.Location = New System.Drawing.Point(5, 97)
        Me.Lb_sy_Va.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_sy_Va.Name = "Lb_sy_Va"
        Me.Lb_sy_Va.Size = New System.Drawing.Size(71, 17)
        Me.Lb_sy_Va.TabIndex = 67
        Me.Lb_sy_Va.Text = "Lb_sy_Va"
        Me.Lb_sy_Va.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sy_RH
        '
        Me.Lb_sy_RH.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_sy_RH.AutoSize = True
        Me.Lb_sy_RH.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_RH.Location = New System.Drawing.Point(5, 127)
        Me.Lb_sy_RH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_sy_RH.Name = "Lb_sy_RH"
        Me.Lb_sy_RH.Size = New System.Drawing.Size(74, 17)
        Me.Lb_sy_RH.TabIndex = 69
        Me.Lb_sy_RH.Text = "Lb_sy_RH"
        Me.Lb_sy_RH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_text_Ta
        '
        Me.Lb_text_Ta.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_text_Ta.AutoSize = True
        Me.Lb_text_Ta.Location = New System.Drawing.Point(137, 7)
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
        Me.Lb_text_Tg.Location = New System.Drawing.Point(137, 37)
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
        Me.Lb_text_Tr.Location = New System.Drawing.Point(137, 67)
        Me.Lb_text_Tr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_text_Tr.Name = "Lb_text_Tr"
        Me.Lb_text_Tr.Size = New System.Drawing.Size(76, 17)
        Me.Lb_text_Tr.TabIndex = 64
        Me.Lb_text_Tr.Text = "Lb_text_Tr"
        Me.Lb_text_Tr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_text_Va
        '
        Me.Lb_text_Va.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_text_Va.AutoSize = True
        Me.Lb_text_Va.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_text_Va.Location = New System.Drawing.Point(137, 97)
        Me.Lb_text_Va.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_text_Va.Name = "Lb_text_Va"
        Me.Lb_text_Va.Size = New System.Drawing.Size(79, 17)
        Me.Lb_text_Va.TabIndex = 68
        Me.Lb_text_Va.Text = "Lb_text_Va"
        Me.Lb_text_Va.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_text_RH
        '
        Me.Lb_text_RH.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_text_RH.AutoSize = True
        Me.Lb_text_RH.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_text_RH.Location = New System.Drawing.Point(137, 127)
        Me.Lb_text_RH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_text_RH.Name = "Lb_text_RH"
        Me.Lb_text_RH.Size = New System.Drawing.Size(82, 17)
        Me.Lb_text_RH.TabIndex = 72
        Me.Lb_text_RH.Text = "Lb_text_RH"
        Me.Lb_text_RH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val_Ta
        '
        Me.Lb_val_Ta.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_val_Ta.AutoSize = True
        Me.Lb_val_Ta.BackColor = System.Drawing.Color.Transparent
        Me.Lb_val_Ta.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_Ta.ForeColor = System.Drawing.Color.Black
        Me.Lb_val_Ta.Location = New System.Drawing.Point(458, 7)
        Me.Lb_val_Ta.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_val_Ta.Name = "Lb_val_Ta"
        Me.Lb_val_Ta.Size = New System.Drawing.Size(124, 17)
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
        Me.Lb_val_Tg.Location = New System.Drawing.Point(458, 37)
        Me.Lb_val_Tg.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_val_Tg.Name = "Lb_val_Tg"
        Me.Lb_val_Tg.Size = New System.Drawing.Size(124, 17)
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
        Me.Lb_val_Tr.Location = New System.Drawing.Point(458, 67)
        Me.Lb_val_Tr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_val_Tr.Name = "Lb_val_Tr"
        Me.Lb_val_Tr.Size = New System.Drawing.Size(124, 17)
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
        Me.Lb_val_Va.Location = New System.Drawing.Point(458, 97)
        Me.Lb_val_Va.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_val_Va.Name = "Lb_val_Va"
        Me.Lb_val_Va.Size = New System.Drawing.Size(124, 17)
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
        Me.Lb_val_RH.Location = New System.Drawing.Point(458, 127)
        Me.Lb_val_RH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_val_RH.Name = "Lb_val_RH"
        Me.Lb_val_RH.Size = New System.Drawing.Size(124, 17)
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
        Me.Lb_data.Size = New System.Drawing.Size(587, 30)
        Me.Lb_data.TabIndex = 63
        Me.Lb_data.Text = "Lb_data"
        Me.Lb_data.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel5)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel4)
        Me.Panel1.Controls.Add(Me.Label_30)
        Me.Panel1.Location = New System.Drawing.Point(608, 46)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(440, 293)
        Me.Panel1.TabIndex = 107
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
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel4.Controls.Add(Me.Label_11)
        Me.Panel4.Location = New System.Drawing.Point(608, 345)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(440, 227)
        Me.Panel4.TabIndex = 108
        '
        'FormAmbientiSeveriCaldi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1054, 761)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Bt_report)
        Me.Controls.Add(Me.Bt_exit)
        Me.Controls.Add(Me.Label_1)
        Me.Controls.Add(Me.Bt_save)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(1070, 690)
        Me.Name = "FormAmbientiSeveriCaldi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormAmbientiSeveriCaldi"
        Me.Panel3.ResumeLayout(False)
        CType(Me.DataGridView_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.DataGridViewStatistica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label_1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_13 As System.Windows.Forms.Label
    Friend WithEvents L_14 As System.Windows.Forms.Label
    Friend WithEvents Label_16 As System.Windows.Forms.Label
    Friend WithEvents Label_4 As System.Windows.Forms.Label
    Friend WithEvents L_12 As System.Windows.Forms.Label
    Friend WithEvents Label_5 As System.Windows.Forms.Label
    Friend WithEvents TextBox_1 As System.Windows.Forms.TextBox
    Friend WithEvents Bt_report As System.Windows.Forms.Button
    Friend WithEvents Bt_exit As System.Windows.Forms.Button
    Friend WithEvents Label_2 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView_1 As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label_11 As System.Windows.Forms.Label
    Friend WithEvents Label_17 As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Bt_save As Button
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Lb_sy_Ta As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_Tg As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_Tr As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_Va As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_RH As System.Windows.Forms.Label
    Friend WithEvents Lb_text_Ta As System.Windows.Forms.Label
    Friend WithEvents Lb_text_Tg As System.Windows.Forms.Label
    Friend WithEvents Lb_text_Tr As System.Windows.Forms.Label
    Friend WithEvents Lb_text_Va As System.Windows.Forms.Label
    Friend WithEvents Lb_text_RH As System.Windows.Forms.Label
    Friend WithEvents Lb_val_Ta As System.Windows.Forms.Label
    Friend WithEvents Lb_val_Tg As System.Windows.Forms.Label
    Friend WithEvents Lb_val_Tr As System.Windows.Forms.Label
    Friend WithEvents Lb_val_Va As System.Windows.Forms.Label
    Friend WithEvents Lb_val_RH As System.Windows.Forms.Label
    Friend WithEvents Lb_data As System.Windows.Forms.Label
    Public WithEvents DataGridViewStatistica As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents Label_6 As Label
    Friend WithEvents Label_12 As Label
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents Label_30 As Label
    Friend WithEvents Panel4 As Panel
End Class
