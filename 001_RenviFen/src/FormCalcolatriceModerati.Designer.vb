Partial Class FormCalcolatriceModerati
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCalcolatriceModerati))
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Lb_um10 = New System.Windows.Forms.Label()
        Me.Lb_val10 = New System.Windows.Forms.Label()
        Me.Lb_par10 = New System.Windows.Forms.Label()
        Me.Lb_um09 = New System.Windows.Forms.Label()
        Me.Lb_um08 = New System.Windows.Forms.Label()
        Me.Lb_um07 = New System.Windows.Forms.Label()
        Me.Lb_um06 = New System.Windows.Forms.Label()
        Me.Lb_um05 = New System.Windows.Forms.Label()
        Me.Lb_um04 = New System.Windows.Forms.Label()
        Me.Lb_um03 = New System.Windows.Forms.Label()
        Me.Lb_um02 = New System.Windows.Forms.Label()
        Me.Lb_val09 = New System.Windows.Forms.Label()
        Me.Lb_val07 = New System.Windows.Forms.Label()
        Me.Lb_val06 = New System.Windows.Forms.Label()
        Me.Lb_val05 = New System.Windows.Forms.Label()
        Me.Lb_val04 = New System.Windows.Forms.Label()
        Me.Lb_val01 = New System.Windows.Forms.Label()
        Me.Lb_val03 = New System.Windows.Forms.Label()
        Me.Lb_val02 = New System.Windows.Forms.Label()
        Me.Lb_par01 = New System.Windows.Forms.Label()
        Me.Lb_title01 = New System.Windows.Forms.Label()
        Me.Lb_par02 = New System.Windows.Forms.Label()
        Me.Lb_par03 = New System.Windows.Forms.Label()
        Me.Lb_par04 = New System.Windows.Forms.Label()
        Me.Lb_par05 = New System.Windows.Forms.Label()
        Me.Lb_par06 = New System.Windows.Forms.Label()
        Me.Lb_par07 = New System.Windows.Forms.Label()
        Me.Lb_par08 = New System.Windows.Forms.Label()
        Me.Lb_par09 = New System.Windows.Forms.Label()
        Me.Lb_title02 = New System.Windows.Forms.Label()
        Me.Lb_title03 = New System.Windows.Forms.Label()
        Me.Lb_val08 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TrackBar_PMV = New System.Windows.Forms.TrackBar()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.L_1 = New System.Windows.Forms.Label()
        Me.L_5 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.L_4 = New System.Windows.Forms.Label()
        Me.L_3 = New System.Windows.Forms.Label()
        Me.L_2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.zg1 = New ZedGraph.ZedGraphControl()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.zg2 = New ZedGraph.ZedGraphControl()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.TrackBar_PMV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox10
        '
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(217, 167)
        Me.TextBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox10.MaxLength = 8
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(77, 23)
        Me.TextBox10.TabIndex = 13
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(4, 4)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(385, 25)
        Me.Label19.TabIndex = 27
        Me.Label19.Text = "Label19"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(217, 74)
        Me.TextBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox8.MaxLength = 8
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(77, 23)
        Me.TextBox8.TabIndex = 5
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox11
        '
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.Location = New System.Drawing.Point(217, 198)
        Me.TextBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox11.MaxLength = 8
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(77, 23)
        Me.TextBox11.TabIndex = 16
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(300, 74)
        Me.ComboBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(96, 23)
        Me.ComboBox6.TabIndex = 6
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(299, 105)
        Me.ComboBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(96, 23)
        Me.ComboBox4.TabIndex = 9
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(299, 43)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(96, 23)
        Me.ComboBox1.TabIndex = 3
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(217, 105)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox5.MaxLength = 10
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(77, 23)
        Me.TextBox5.TabIndex = 8
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(304, 139)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 17)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Label7"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.TextBox2)
        Me.Panel1.Controls.Add(Me.ComboBox5)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.ComboBox3)
        Me.Panel1.Controls.Add(Me.ComboBox2)
        Me.Panel1.Controls.Add(Me.RadioButton6)
        Me.Panel1.Controls.Add(Me.RadioButton5)
        Me.Panel1.Controls.Add(Me.RadioButton4)
        Me.Panel1.Controls.Add(Me.RadioButton3)
        Me.Panel1.Controls.Add(Me.RadioButton2)
        Me.Panel1.Controls.Add(Me.RadioButton1)
        Me.Panel1.Controls.Add(Me.ComboBox6)
        Me.Panel1.Controls.Add(Me.ComboBox4)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.TextBox11)
        Me.Panel1.Controls.Add(Me.TextBox10)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.TextBox8)
        Me.Panel1.Controls.Add(Me.TextBox5)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.TextBox4)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Location = New System.Drawing.Point(3, 69)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 315)
        Me.Panel1.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(303, 232)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 17)
        Me.Label20.TabIndex = 33
        Me.Label20.Text = "Label20"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(21, 232)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 17)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "Label16"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(217, 229)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2.MaxLength = 8
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(77, 23)
        Me.TextBox2.TabIndex = 31
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(299, 260)
        Me.ComboBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(96, 23)
        Me.ComboBox5.TabIndex = 30
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(216, 260)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 23)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "Label8"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 263)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 17)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Label1"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(300, 198)
        Me.ComboBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(96, 23)
        Me.ComboBox3.TabIndex = 17
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(299, 167)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(96, 23)
        Me.ComboBox2.TabIndex = 14
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(4, 199)
        Me.RadioButton6.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(112, 21)
        Me.RadioButton6.TabIndex = 15
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "RadioButton6"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(4, 168)
        Me.RadioButton5.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(112, 21)
        Me.RadioButton5.TabIndex = 12
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "RadioButton5"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(4, 137)
        Me.RadioButton4.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(112, 21)
        Me.RadioButton4.TabIndex = 10
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "RadioButton4"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(4, 106)
        Me.RadioButton3.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(112, 21)
        Me.RadioButton3.TabIndex = 7
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "RadioButton3"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(4, 75)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(112, 21)
        Me.RadioButton2.TabIndex = 4
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "RadioButton2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(4, 44)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(112, 21)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "RadioButton1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(217, 136)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox4.MaxLength = 8
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(77, 23)
        Me.TextBox4.TabIndex = 11
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(217, 43)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox1.MaxLength = 8
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(77, 23)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 509.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 107.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 267.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_um10, 2, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_val10, 1, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_par10, 0, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_um09, 2, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_um08, 2, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_um07, 2, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_um06, 2, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_um05, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_um04, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_um03, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_um02, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_val09, 1, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_val07, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_val06, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_val05, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_val04, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_val01, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_val03, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_val02, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_par01, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_title01, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_par02, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_par03, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_par04, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_par05, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_par06, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_par07, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_par08, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_par09, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_title02, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_title03, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_val08, 1, 8)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(404, 69)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 11
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(778, 316)
        Me.TableLayoutPanel2.TabIndex = 19
        '
        'Lb_um10
        '
        Me.Lb_um10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lb_um10.AutoSize = True
        Me.Lb_um10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_um10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lb_um10.Location = New System.Drawing.Point(623, 281)
        Me.Lb_um10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_um10.Name = "Lb_um10"
        Me.Lb_um10.Size = New System.Drawing.Size(65, 34)
        Me.Lb_um10.TabIndex = 62
        Me.Lb_um10.Text = "Lb_um10"
        Me.Lb_um10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val10
        '
        Me.Lb_val10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Lb_val10.AutoSize = True
        Me.Lb_val10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_val10.ForeColor = System.Drawing.Color.Black
        Me.Lb_val10.Location = New System.Drawing.Point(532, 281)
        Me.Lb_val10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_val10.Name = "Lb_val10"
        Me.Lb_val10.Size = New System.Drawing.Size(65, 34)
        Me.Lb_val10.TabIndex = 52
        Me.Lb_val10.Text = "Lb_val10"
        Me.Lb_val10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_par10
        '
        Me.Lb_par10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_par10.AutoSize = True
        Me.Lb_par10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_par10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lb_par10.Location = New System.Drawing.Point(5, 290)
        Me.Lb_par10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_par10.Name = "Lb_par10"
        Me.Lb_par10.Size = New System.Drawing.Size(67, 16)
        Me.Lb_par10.TabIndex = 43
        Me.Lb_par10.Text = "Lb_par10"
        Me.Lb_par10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_um09
        '
        Me.Lb_um09.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lb_um09.AutoSize = True
        Me.Lb_um09.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_um09.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lb_um09.Location = New System.Drawing.Point(623, 253)
        Me.Lb_um09.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_um09.Name = "Lb_um09"
        Me.Lb_um09.Size = New System.Drawing.Size(65, 27)
        Me.Lb_um09.TabIndex = 61
        Me.Lb_um09.Text = "Lb_um09"
        Me.Lb_um09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_um08
        '
        Me.Lb_um08.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lb_um08.AutoSize = True
        Me.Lb_um08.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_um08.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lb_um08.Location = New System.Drawing.Point(623, 225)
        Me.Lb_um08.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_um08.Name = "Lb_um08"
        Me.Lb_um08.Size = New System.Drawing.Size(65, 27)
        Me.Lb_um08.TabIndex = 60
        Me.Lb_um08.Text = "Lb_um08"
        Me.Lb_um08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_um07
        '
        Me.Lb_um07.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lb_um07.AutoSize = True
        Me.Lb_um07.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_um07.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lb_um07.Location = New System.Drawing.Point(623, 197)
        Me.Lb_um07.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_um07.Name = "Lb_um07"
        Me.Lb_um07.Size = New System.Drawing.Size(65, 27)
        Me.Lb_um07.TabIndex = 59
        Me.Lb_um07.Text = "Lb_um07"
        Me.Lb_um07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_um06
        '
        Me.Lb_um06.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lb_um06.AutoSize = True
        Me.Lb_um06.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_um06.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lb_um06.Location = New System.Drawing.Point(623, 169)
        Me.Lb_um06.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_um06.Name = "Lb_um06"
        Me.Lb_um06.Size = New System.Drawing.Size(65, 27)
        Me.Lb_um06.TabIndex = 58
        Me.Lb_um06.Text = "Lb_um06"
        Me.Lb_um06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_um05
        '
        Me.Lb_um05.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lb_um05.AutoSize = True
        Me.Lb_um05.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_um05.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lb_um05.Location = New System.Drawing.Point(623, 141)
        Me.Lb_um05.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_um05.Name = "Lb_um05"
        Me.Lb_um05.Size = New System.Drawing.Size(65, 27)
        Me.Lb_um05.TabIndex = 57
        Me.Lb_um05.Text = "Lb_um05"
        Me.Lb_um05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_um04
        '
        Me.Lb_um04.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lb_um04.AutoSize = True
        Me.Lb_um04.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_um04.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lb_um04.Location = New System.Drawing.Point(623, 113)
        Me.Lb_um04.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_um04.Name = "Lb_um04"
        Me.Lb_um04.Size = New System.Drawing.Size(65, 27)
        Me.Lb_um04.TabIndex = 56
        Me.Lb_um04.Text = "Lb_um04"
        Me.Lb_um04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_um03
        '
        Me.Lb_um03.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lb_um03.AutoSize = True
        Me.Lb_um03.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_um03.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lb_um03.Location = New System.Drawing.Point(623, 85)
        Me.Lb_um03.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_um03.Name = "Lb_um03"
        Me.Lb_um03.Size = New System.Drawing.Size(65, 27)
        Me.Lb_um03.TabIndex = 55
        Me.Lb_um03.Text = "Lb_um03"
        Me.Lb_um03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_um02
        '
        Me.Lb_um02.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lb_um02.AutoSize = True
        Me.Lb_um02.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_um02.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lb_um02.Location = New System.Drawing.Point(623, 57)
        Me.Lb_um02.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_um02.Name = "Lb_um02"
        Me.Lb_um02.Size = New System.Drawing.Size(65, 27)
        Me.Lb_um02.TabIndex = 54
        Me.Lb_um02.Text = "Lb_um02"
        Me.Lb_um02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val09
        '
        Me.Lb_val09.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Lb_val09.AutoSize = True
        Me.Lb_val09.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_val09.ForeColor = System.Drawing.Color.Black
        Me.Lb_val09.Location = New System.Drawing.Point(532, 253)
        Me.Lb_val09.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_val09.Name = "Lb_val09"
        Me.Lb_val09.Size = New System.Drawing.Size(65, 27)
        Me.Lb_val09.TabIndex = 51
        Me.Lb_val09.Text = "Lb_val09"
        Me.Lb_val09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val07
        '
        Me.Lb_val07.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Lb_val07.AutoSize = True
        Me.Lb_val07.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_val07.ForeColor = System.Drawing.Color.Black
        Me.Lb_val07.Location = New System.Drawing.Point(532, 197)
        Me.Lb_val07.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_val07.Name = "Lb_val07"
        Me.Lb_val07.Size = New System.Drawing.Size(65, 27)
        Me.Lb_val07.TabIndex = 51
        Me.Lb_val07.Text = "Lb_val07"
        Me.Lb_val07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val06
        '
        Me.Lb_val06.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Lb_val06.AutoSize = True
        Me.Lb_val06.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_val06.ForeColor = System.Drawing.Color.Black
        Me.Lb_val06.Location = New System.Drawing.Point(532, 169)
        Me.Lb_val06.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_val06.Name = "Lb_val06"
        Me.Lb_val06.Size = New System.Drawing.Size(65, 27)
        Me.Lb_val06.TabIndex = 51
        Me.Lb_val06.Text = "Lb_val06"
        Me.Lb_val06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val05
        '
        Me.Lb_val05.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Lb_val05.AutoSize = True
        Me.Lb_val05.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_val05.ForeColor = System.Drawing.Color.Black
        Me.Lb_val05.Location = New System.Drawing.Point(532, 141)
        Me.Lb_val05.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_val05.Name = "Lb_val05"
        Me.Lb_val05.Size = New System.Drawing.Size(65, 27)
        Me.Lb_val05.TabIndex = 51
        Me.Lb_val05.Text = "Lb_val05"
        Me.Lb_val05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val04
        '
        Me.Lb_val04.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Lb_val04.AutoSize = True
        Me.Lb_val04.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_val04.ForeColor = System.Drawing.Color.Black
        Me.Lb_val04.Location = New System.Drawing.Point(532, 113)
        Me.Lb_val04.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_val04.Name = "Lb_val04"
        Me.Lb_val04.Size = New System.Drawing.Size(65, 27)
        Me.Lb_val04.TabIndex = 51
        Me.Lb_val04.Text = "Lb_val04"
        Me.Lb_val04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val01
        '
        Me.Lb_val01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Lb_val01.AutoSize = True
        Me.Lb_val01.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_val01.ForeColor = System.Drawing.Color.Black
        Me.Lb_val01.Location = New System.Drawing.Point(532, 29)
        Me.Lb_val01.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_val01.Name = "Lb_val01"
        Me.Lb_val01.Size = New System.Drawing.Size(65, 27)
        Me.Lb_val01.TabIndex = 50
        Me.Lb_val01.Text = "Lb_val01"
        Me.Lb_val01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val03
        '
        Me.Lb_val03.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Lb_val03.AutoSize = True
        Me.Lb_val03.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_val03.ForeColor = System.Drawing.Color.Black
        Me.Lb_val03.Location = New System.Drawing.Point(532, 85)
        Me.Lb_val03.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_val03.Name = "Lb_val03"
        Me.Lb_val03.Size = New System.Drawing.Size(65, 27)
        Me.Lb_val03.TabIndex = 52
        Me.Lb_val03.Text = "Lb_val03"
        Me.Lb_val03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val02
        '
        Me.Lb_val02.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Lb_val02.AutoSize = True
        Me.Lb_val02.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_val02.ForeColor = System.Drawing.Color.Black
        Me.Lb_val02.Location = New System.Drawing.Point(532, 57)
        Me.Lb_val02.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_val02.Name = "Lb_val02"
        Me.Lb_val02.Size = New System.Drawing.Size(65, 27)
        Me.Lb_val02.TabIndex = 51
        Me.Lb_val02.Text = "Lb_val02"
        Me.Lb_val02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_par01
        '
        Me.Lb_par01.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_par01.AutoSize = True
        Me.Lb_par01.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_par01.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lb_par01.Location = New System.Drawing.Point(5, 34)
        Me.Lb_par01.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_par01.Name = "Lb_par01"
        Me.Lb_par01.Size = New System.Drawing.Size(67, 16)
        Me.Lb_par01.TabIndex = 34
        Me.Lb_par01.Text = "Lb_par01"
        Me.Lb_par01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_title01
        '
        Me.Lb_title01.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_title01.AutoSize = True
        Me.Lb_title01.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_title01.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lb_title01.Location = New System.Drawing.Point(5, 6)
        Me.Lb_title01.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_title01.Name = "Lb_title01"
        Me.Lb_title01.Size = New System.Drawing.Size(80, 16)
        Me.Lb_title01.TabIndex = 33
        Me.Lb_title01.Text = "Lb_title01"
        Me.Lb_title01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_par02
        '
        Me.Lb_par02.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_par02.AutoSize = True
        Me.Lb_par02.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_par02.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lb_par02.Location = New System.Drawing.Point(5, 62)
        Me.Lb_par02.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_par02.Name = "Lb_par02"
        Me.Lb_par02.Size = New System.Drawing.Size(67, 16)
        Me.Lb_par02.TabIndex = 35
        Me.Lb_par02.Text = "Lb_par02"
        Me.Lb_par02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_par03
        '
        Me.Lb_par03.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_par03.AutoSize = True
        Me.Lb_par03.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_par03.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lb_par03.Location = New System.Drawing.Point(5, 90)
        Me.Lb_par03.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_par03.Name = "Lb_par03"
        Me.Lb_par03.Size = New System.Drawing.Size(67, 16)
        Me.Lb_par03.TabIndex = 36
        Me.Lb_par03.Text = "Lb_par03"
        Me.Lb_par03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_par04
        '
        Me.Lb_par04.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_par04.AutoSize = True
        Me.Lb_par04.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_par04.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lb_par04.Location = New System.Drawing.Point(5, 118)
        Me.Lb_par04.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_par04.Name = "Lb_par04"
        Me.Lb_par04.Size = New System.Drawing.Size(67, 16)
        Me.Lb_par04.TabIndex = 37
        Me.Lb_par04.Text = "Lb_par04"
        Me.Lb_par04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_par05
        '
        Me.Lb_par05.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_par05.AutoSize = True
        Me.Lb_par05.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_par05.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lb_par05.Location = New System.Drawing.Point(5, 146)
        Me.Lb_par05.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_par05.Name = "Lb_par05"
        Me.Lb_par05.Size = New System.Drawing.Size(67, 16)
        Me.Lb_par05.TabIndex = 38
        Me.Lb_par05.Text = "Lb_par05"
        Me.Lb_par05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_par06
        '
        Me.Lb_par06.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_par06.AutoSize = True
        Me.Lb_par06.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_par06.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lb_par06.Location = New System.Drawing.Point(5, 174)
        Me.Lb_par06.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_par06.Name = "Lb_par06"
        Me.Lb_par06.Size = New System.Drawing.Size(67, 16)
        Me.Lb_par06.TabIndex = 39
        Me.Lb_par06.Text = "Lb_par06"
        Me.Lb_par06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_par07
        '
        Me.Lb_par07.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_par07.AutoSize = True
        Me.Lb_par07.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_par07.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lb_par07.Location = New System.Drawing.Point(5, 202)
        Me.Lb_par07.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_par07.Name = "Lb_par07"
        Me.Lb_par07.Size = New System.Drawing.Size(67, 16)
        Me.Lb_par07.TabIndex = 40
        Me.Lb_par07.Text = "Lb_par07"
        Me.Lb_par07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_par08
        '
        Me.Lb_par08.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_par08.AutoSize = True
        Me.Lb_par08.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_par08.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lb_par08.Location = New System.Drawing.Point(5, 230)
        Me.Lb_par08.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_par08.Name = "Lb_par08"
        Me.Lb_par08.Size = New System.Drawing.Size(67, 16)
        Me.Lb_par08.TabIndex = 41
        Me.Lb_par08.Text = "Lb_par08"
        Me.Lb_par08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_par09
        '
        Me.Lb_par09.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_par09.AutoSize = True
        Me.Lb_par09.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_par09.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lb_par09.Location = New System.Drawing.Point(5, 258)
        Me.Lb_par09.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_par09.Name = "Lb_par09"
        Me.Lb_par09.Size = New System.Drawing.Size(67, 16)
        Me.Lb_par09.TabIndex = 42
        Me.Lb_par09.Text = "Lb_par09"
        Me.Lb_par09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_title02
        '
        Me.Lb_title02.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Lb_title02.AutoSize = True
        Me.Lb_title02.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_title02.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lb_title02.Location = New System.Drawing.Point(524, 1)
        Me.Lb_title02.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_title02.Name = "Lb_title02"
        Me.Lb_title02.Size = New System.Drawing.Size(80, 27)
        Me.Lb_title02.TabIndex = 48
        Me.Lb_title02.Text = "Lb_title02"
        Me.Lb_title02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_title03
        '
        Me.Lb_title03.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lb_title03.AutoSize = True
        Me.Lb_title03.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_title03.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lb_title03.Location = New System.Drawing.Point(623, 1)
        Me.Lb_title03.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_title03.Name = "Lb_title03"
        Me.Lb_title03.Size = New System.Drawing.Size(80, 27)
        Me.Lb_title03.TabIndex = 49
        Me.Lb_title03.Text = "Lb_title03"
        Me.Lb_title03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val08
        '
        Me.Lb_val08.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Lb_val08.AutoSize = True
        Me.Lb_val08.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_val08.ForeColor = System.Drawing.Color.Black
        Me.Lb_val08.Location = New System.Drawing.Point(532, 225)
        Me.Lb_val08.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_val08.Name = "Lb_val08"
        Me.Lb_val08.Size = New System.Drawing.Size(65, 27)
        Me.Lb_val08.TabIndex = 53
        Me.Lb_val08.Text = "Lb_val08"
        Me.Lb_val08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.Label18.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label18.Location = New System.Drawing.Point(4, 6)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(454, 29)
        Me.Label18.TabIndex = 45
        Me.Label18.Text = "Label18"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.Label27.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label27.Location = New System.Drawing.Point(4, 6)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(399, 29)
        Me.Label27.TabIndex = 46
        Me.Label27.Text = "Label27"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.SystemColors.Control
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label40.ForeColor = System.Drawing.Color.Maroon
        Me.Label40.Location = New System.Drawing.Point(466, 6)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(117, 29)
        Me.Label40.TabIndex = 51
        Me.Label40.Text = "Label40"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.SystemColors.Control
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label41.ForeColor = System.Drawing.Color.Maroon
        Me.Label41.Location = New System.Drawing.Point(411, 6)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(117, 29)
        Me.Label41.TabIndex = 51
        Me.Label41.Text = "Label41"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.SystemColors.Control
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label53.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.Label53.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label53.Location = New System.Drawing.Point(536, 6)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(47, 29)
        Me.Label53.TabIndex = 63
        Me.Label53.Text = "%"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBar_PMV
        '
        Me.TrackBar_PMV.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBar_PMV.Location = New System.Drawing.Point(67, 21)
        Me.TrackBar_PMV.Margin = New System.Windows.Forms.Padding(4)
        Me.TrackBar_PMV.Maximum = 30
        Me.TrackBar_PMV.Minimum = -30
        Me.TrackBar_PMV.Name = "TrackBar_PMV"
        Me.TrackBar_PMV.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar_PMV.Size = New System.Drawing.Size(45, 197)
        Me.TrackBar_PMV.TabIndex = 1
        Me.TrackBar_PMV.TickFrequency = 10
        Me.TrackBar_PMV.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.L_1)
        Me.Panel2.Controls.Add(Me.L_5)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.L_4)
        Me.Panel2.Controls.Add(Me.L_3)
        Me.Panel2.Controls.Add(Me.TrackBar_PMV)
        Me.Panel2.Controls.Add(Me.L_2)
        Me.Panel2.Location = New System.Drawing.Point(4, 65)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(147, 263)
        Me.Panel2.TabIndex = 39
        '
        'L_1
        '
        Me.L_1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.L_1.AutoSize = True
        Me.L_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_1.Location = New System.Drawing.Point(7, 29)
        Me.L_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_1.Name = "L_1"
        Me.L_1.Size = New System.Drawing.Size(28, 13)
        Me.L_1.TabIndex = 40
        Me.L_1.Text = "L_1"
        '
        'L_5
        '
        Me.L_5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.L_5.AutoSize = True
        Me.L_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_5.Location = New System.Drawing.Point(7, 209)
        Me.L_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_5.Name = "L_5"
        Me.L_5.Size = New System.Drawing.Size(28, 13)
        Me.L_5.TabIndex = 44
        Me.L_5.Text = "L_5"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Untitled_1
        Me.PictureBox1.Location = New System.Drawing.Point(101, -26)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(43, 292)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 40
        Me.PictureBox1.TabStop = False
        '
        'L_4
        '
        Me.L_4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.L_4.AutoSize = True
        Me.L_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_4.Location = New System.Drawing.Point(7, 172)
        Me.L_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_4.Name = "L_4"
        Me.L_4.Size = New System.Drawing.Size(28, 13)
        Me.L_4.TabIndex = 43
        Me.L_4.Text = "L_4"
        Me.L_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L_3
        '
        Me.L_3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.L_3.AutoSize = True
        Me.L_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_3.Location = New System.Drawing.Point(7, 114)
        Me.L_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_3.Name = "L_3"
        Me.L_3.Size = New System.Drawing.Size(28, 13)
        Me.L_3.TabIndex = 42
        Me.L_3.Text = "L_3"
        Me.L_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L_2
        '
        Me.L_2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.L_2.AutoSize = True
        Me.L_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_2.Location = New System.Drawing.Point(7, 59)
        Me.L_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_2.Name = "L_2"
        Me.L_2.Size = New System.Drawing.Size(28, 13)
        Me.L_2.TabIndex = 41
        Me.L_2.Text = "L_2"
        Me.L_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.Controls.Add(Me.zg1)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label40)
        Me.Panel3.Location = New System.Drawing.Point(3, 393)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(587, 330)
        Me.Panel3.TabIndex = 2
        '
        'zg1
        '
        Me.zg1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.zg1.AutoScroll = True
        Me.zg1.EditButtons = System.Windows.Forms.MouseButtons.Left
        Me.zg1.Enabled = False
        Me.zg1.Location = New System.Drawing.Point(156, 66)
        Me.zg1.Margin = New System.Windows.Forms.Padding(4)
        Me.zg1.Name = "zg1"
        Me.zg1.PanModifierKeys = System.Windows.Forms.Keys.Shift
        Me.zg1.ScrollGrace = 0R
        Me.zg1.ScrollMaxX = 0R
        Me.zg1.ScrollMaxY = 0R
        Me.zg1.ScrollMaxY2 = 0R
        Me.zg1.ScrollMinX = 0R
        Me.zg1.ScrollMinY = 0R
        Me.zg1.ScrollMinY2 = 0R
        Me.zg1.Size = New System.Drawing.Size(429, 252)
        Me.zg1.TabIndex = 21
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.Controls.Add(Me.zg2)
        Me.Panel4.Controls.Add(Me.Label53)
        Me.Panel4.Controls.Add(Me.Label41)
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Location = New System.Drawing.Point(599, 393)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(587, 330)
        Me.Panel4.TabIndex = 3
        '
        'zg2
        '
        Me.zg2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.zg2.EditButtons = System.Windows.Forms.MouseButtons.Left
        Me.zg2.Enabled = False
        Me.zg2.Location = New System.Drawing.Point(4, 65)
        Me.zg2.Margin = New System.Windows.Forms.Padding(4)
        Me.zg2.Name = "zg2"
        Me.zg2.PanModifierKeys = System.Windows.Forms.Keys.Shift
        Me.zg2.ScrollGrace = 0R
        Me.zg2.ScrollMaxX = 0R
        Me.zg2.ScrollMaxY = 0R
        Me.zg2.ScrollMaxY2 = 0R
        Me.zg2.ScrollMinX = 0R
        Me.zg2.ScrollMinY = 0R
        Me.zg2.ScrollMinY2 = 0R
        Me.zg2.Size = New System.Drawing.Size(579, 253)
        Me.zg2.TabIndex = 65
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton5, Me.ToolStripDropDownButton1, Me.ToolStripLabel1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1192, 58)
        Me.ToolStrip1.TabIndex = 71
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
        Me.ToolStripButton2.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.ToolStripButton2.Size = New System.Drawing.Size(59, 55)
        Me.ToolStripButton2.Tag = ""
        Me.ToolStripButton2.Text = "open"
        Me.ToolStripButton2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.ToolStripButton2.ToolTipText = "Ambienti moderati"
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
        Me.ToolStripButton3.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.ToolStripButton3.Size = New System.Drawing.Size(55, 55)
        Me.ToolStripButton3.Tag = ""
        Me.ToolStripButton3.Text = "save"
        Me.ToolStripButton3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton3.ToolTipText = "Ambienti moderati"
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
        Me.ToolStripButton5.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.ToolStripButton5.Size = New System.Drawing.Size(51, 55)
        Me.ToolStripButton5.Tag = ""
        Me.ToolStripButton5.Text = "esci"
        Me.ToolStripButton5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.ToolStripButton5.ToolTipText = "Ambienti moderati"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.printer_32
        Me.ToolStripDropDownButton1.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripDropDownButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(57, 55)
        Me.ToolStripDropDownButton1.Text = "print"
        Me.ToolStripDropDownButton1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripDropDownButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel1.AutoSize = False
        Me.ToolStripLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripLabel1.BackgroundImage = My.Resources.Resources.galdetix_300x57_proporzioni
        Me.ToolStripLabel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripLabel1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(180, 50)
        Me.ToolStripLabel1.Text = "ToolStripLabel1"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "document"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPreview
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Enabled = False
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(199, 9)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(73, 20)
        Me.Label10.TabIndex = 66
        Me.Label10.Text = "Label10"
        Me.Label10.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Enabled = False
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(199, 31)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(73, 20)
        Me.Label15.TabIndex = 72
        Me.Label15.Text = "Label15"
        Me.Label15.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.Control
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.Panel4)
        Me.Panel5.Controls.Add(Me.Panel3)
        Me.Panel5.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel5.Controls.Add(Me.Panel1)
        Me.Panel5.Controls.Add(Me.ToolStrip1)
        Me.Panel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1192, 731)
        Me.Panel5.TabIndex = 73
        '
        'FormCalcolatriceModerati
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1192, 731)
        Me.Controls.Add(Me.Panel5)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FormCalcolatriceModerati"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FormCalcolatriceModerati"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.TrackBar_PMV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
