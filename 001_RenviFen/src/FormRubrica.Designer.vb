<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRubrica
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRubrica))
        Me.DataGridView_address = New System.Windows.Forms.DataGridView
        Me.Panel1B = New System.Windows.Forms.Panel
        Me.Bt_exit = New System.Windows.Forms.Button
        Me.Label2A = New System.Windows.Forms.Button
        Me.Label3A = New System.Windows.Forms.Button
        Me.Label1A = New System.Windows.Forms.Button
        Me.Bt_mod = New System.Windows.Forms.Button
        Me.Bt_del = New System.Windows.Forms.Button
        Me.Bt_add = New System.Windows.Forms.Button
        Me.PictureBox1B = New System.Windows.Forms.PictureBox
        Me.Label1B = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.DataGridView_address, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1B.SuspendLayout()
        CType(Me.PictureBox1B, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView_address
        '
        Me.DataGridView_address.AllowUserToAddRows = False
        Me.DataGridView_address.AllowUserToDeleteRows = False
        Me.DataGridView_address.AllowUserToResizeColumns = False
        Me.DataGridView_address.AllowUserToResizeRows = False
        Me.DataGridView_address.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView_address.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView_address.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        Me.DataGridView_address.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_address.Location = New System.Drawing.Point(9, 107)
        Me.DataGridView_address.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView_address.MultiSelect = False
        Me.DataGridView_address.Name = "DataGridView_address"
        Me.DataGridView_address.ReadOnly = True
        Me.DataGridView_address.RowHeadersVisible = False
        Me.DataGridView_address.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_address.Size = New System.Drawing.Size(1002, 360)
        Me.DataGridView_address.TabIndex = 76
        '
        'Panel1B
        '
        Me.Panel1B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1B.Controls.Add(Me.Bt_exit)
        Me.Panel1B.Controls.Add(Me.Label2A)
        Me.Panel1B.Controls.Add(Me.Label3A)
        Me.Panel1B.Controls.Add(Me.Label1A)
        Me.Panel1B.Controls.Add(Me.Bt_mod)
        Me.Panel1B.Controls.Add(Me.Bt_del)
        Me.Panel1B.Controls.Add(Me.Bt_add)
        Me.Panel1B.Controls.Add(Me.PictureBox1B)
        Me.Panel1B.Controls.Add(Me.Label1B)
        Me.Panel1B.Controls.Add(Me.DataGridView_address)
        Me.Panel1B.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1B.Location = New System.Drawing.Point(0, 0)
        Me.Panel1B.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1B.Name = "Panel1B"
        Me.Panel1B.Size = New System.Drawing.Size(1024, 708)
        Me.Panel1B.TabIndex = 167
        '
        'Bt_exit
        '
        Me.Bt_exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_exit.Image = My.Resources.Resources.door_exit_32
        Me.Bt_exit.Location = New System.Drawing.Point(971, 50)
        Me.Bt_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.Bt_exit.Name = "Bt_exit"
        Me.Bt_exit.Size = New System.Drawing.Size(40, 40)
        Me.Bt_exit.TabIndex = 172
        Me.Bt_exit.UseVisualStyleBackColor = True
        '
        'Label2A
        '
        Me.Label2A.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2A.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Label2A.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Label2A.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2A.ForeColor = System.Drawing.Color.White
        Me.Label2A.Image = My.Resources.Resources.location_32
        Me.Label2A.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2A.Location = New System.Drawing.Point(335, 559)
        Me.Label2A.Margin = New System.Windows.Forms.Padding(4)
        Me.Label2A.Name = "Label2A"
        Me.Label2A.Size = New System.Drawing.Size(350, 50)
        Me.Label2A.TabIndex = 170
        Me.Label2A.Text = "Label2A"
        Me.Label2A.UseVisualStyleBackColor = False
        '
        'Label3A
        '
        Me.Label3A.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3A.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Label3A.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Label3A.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3A.ForeColor = System.Drawing.Color.White
        Me.Label3A.Image = My.Resources.Resources.typewriter_32
        Me.Label3A.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3A.Location = New System.Drawing.Point(335, 617)
        Me.Label3A.Margin = New System.Windows.Forms.Padding(4)
        Me.Label3A.Name = "Label3A"
        Me.Label3A.Size = New System.Drawing.Size(350, 50)
        Me.Label3A.TabIndex = 171
        Me.Label3A.Text = "Label3A"
        Me.Label3A.UseVisualStyleBackColor = False
        '
        'Label1A
        '
        Me.Label1A.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1A.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Label1A.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Label1A.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1A.ForeColor = System.Drawing.Color.White
        Me.Label1A.Image = My.Resources.Resources.headquarter_32
        Me.Label1A.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1A.Location = New System.Drawing.Point(335, 501)
        Me.Label1A.Margin = New System.Windows.Forms.Padding(4)
        Me.Label1A.Name = "Label1A"
        Me.Label1A.Size = New System.Drawing.Size(350, 50)
        Me.Label1A.TabIndex = 169
        Me.Label1A.Text = "Label1A"
        Me.Label1A.UseVisualStyleBackColor = False
        '
        'Bt_mod
        '
        Me.Bt_mod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_mod.Image = My.Resources.Resources.modifica_32
        Me.Bt_mod.Location = New System.Drawing.Point(842, 50)
        Me.Bt_mod.Margin = New System.Windows.Forms.Padding(0)
        Me.Bt_mod.Name = "Bt_mod"
        Me.Bt_mod.Size = New System.Drawing.Size(40, 40)
        Me.Bt_mod.TabIndex = 129
        Me.ToolTip1.SetToolTip(Me.Bt_mod, "xxx")
        Me.Bt_mod.UseVisualStyleBackColor = True
        '
        'Bt_del
        '
        Me.Bt_del.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_del.Image = My.Resources.Resources.garbage_can_32
        Me.Bt_del.Location = New System.Drawing.Point(885, 50)
        Me.Bt_del.Margin = New System.Windows.Forms.Padding(0)
        Me.Bt_del.Name = "Bt_del"
        Me.Bt_del.Size = New System.Drawing.Size(40, 40)
        Me.Bt_del.TabIndex = 128
        Me.Bt_del.UseVisualStyleBackColor = True
        '
        'Bt_add
        '
        Me.Bt_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_add.Image = My.Resources.Resources.somma_32
        Me.Bt_add.Location = New System.Drawing.Point(928, 50)
        Me.Bt_add.Margin = New System.Windows.Forms.Padding(0)
        Me.Bt_add.Name = "Bt_add"
        Me.Bt_add.Size = New System.Drawing.Size(40, 40)
        Me.Bt_add.TabIndex = 127
        Me.Bt_add.UseVisualStyleBackColor = True
        '
        'PictureBox1B
        '
        Me.PictureBox1B.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.PictureBox1B.Image = My.Resources.Resources.address_book_32
        Me.PictureBox1B.Location = New System.Drawing.Point(3, 2)
        Me.PictureBox1B.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1B.Name = "PictureBox1B"
        Me.PictureBox1B.Size = New System.Drawing.Size(37, 34)
        Me.PictureBox1B.TabIndex = 7
        Me.PictureBox1B.TabStop = False
        '
        'Label1B
        '
        Me.Label1B.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Label1B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1B.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label1B.ForeColor = System.Drawing.Color.White
        Me.Label1B.Location = New System.Drawing.Point(0, 0)
        Me.Label1B.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1B.Name = "Label1B"
        Me.Label1B.Size = New System.Drawing.Size(1022, 39)
        Me.Label1B.TabIndex = 6
        Me.Label1B.Text = "Label1B"
        Me.Label1B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormRubrica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 708)
        Me.Controls.Add(Me.Panel1B)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FormRubrica"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRubrica"
        CType(Me.DataGridView_address, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1B.ResumeLayout(False)
        CType(Me.PictureBox1B, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView_address As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1B As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1B As System.Windows.Forms.PictureBox
    Friend WithEvents Label1B As System.Windows.Forms.Label
    Private WithEvents Bt_mod As System.Windows.Forms.Button
    Private WithEvents Bt_del As System.Windows.Forms.Button
    Private WithEvents Bt_add As System.Windows.Forms.Button
    Friend WithEvents Label2A As System.Windows.Forms.Button
    Friend WithEvents Label3A As System.Windows.Forms.Button
    Friend WithEvents Label1A As System.Windows.Forms.Button
    Private WithEvents Bt_exit As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
