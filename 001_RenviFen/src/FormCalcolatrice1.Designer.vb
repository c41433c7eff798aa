<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCalcolatrice1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCalcolatrice1))
        Me.Bt_psico = New System.Windows.Forms.Button()
        Me.Bt_moderato = New System.Windows.Forms.Button()
        Me.Bt_discomfort = New System.Windows.Forms.Button()
        Me.Bt_cold = New System.Windows.Forms.Button()
        Me.Bt_hot_7243 = New System.Windows.Forms.Button()
        Me.Bt_hot_7933 = New System.Windows.Forms.Button()
        Me.Bt_biomet = New System.Windows.Forms.Button()
        Me.Bt_exit = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'Bt_psico
        '
        Me.Bt_psico.BackColor = System.Drawing.SystemColors.Control
        Me.Bt_psico.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Bt_psico.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bt_psico.FlatAppearance.BorderSize = 0
        Me.Bt_psico.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_psico.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_psico.ForeColor = System.Drawing.Color.Black
        Me.Bt_psico.Image = My.Resources.Resources.chart_spline_32
        Me.Bt_psico.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_psico.Location = New System.Drawing.Point(0, 0)
        Me.Bt_psico.Margin = New System.Windows.Forms.Padding(0)
        Me.Bt_psico.Name = "Bt_psico"
        Me.Bt_psico.Size = New System.Drawing.Size(284, 62)
        Me.Bt_psico.TabIndex = 151
        Me.Bt_psico.Text = "Bt_psico"
        Me.Bt_psico.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_psico.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.Bt_psico, "xxx")
        Me.Bt_psico.UseVisualStyleBackColor = False
        '
        'Bt_moderato
        '
        Me.Bt_moderato.BackColor = System.Drawing.SystemColors.Control
        Me.Bt_moderato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Bt_moderato.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bt_moderato.FlatAppearance.BorderSize = 0
        Me.Bt_moderato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_moderato.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_moderato.ForeColor = System.Drawing.Color.Black
        Me.Bt_moderato.Image = My.Resources.Resources.object_cube_green_32
        Me.Bt_moderato.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_moderato.Location = New System.Drawing.Point(0, 62)
        Me.Bt_moderato.Margin = New System.Windows.Forms.Padding(0)
        Me.Bt_moderato.Name = "Bt_moderato"
        Me.Bt_moderato.Size = New System.Drawing.Size(284, 62)
        Me.Bt_moderato.TabIndex = 152
        Me.Bt_moderato.Text = "Bt_moderato"
        Me.Bt_moderato.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_moderato.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Bt_moderato.UseVisualStyleBackColor = False
        '
        'Bt_discomfort
        '
        Me.Bt_discomfort.BackColor = System.Drawing.SystemColors.Control
        Me.Bt_discomfort.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Bt_discomfort.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bt_discomfort.FlatAppearance.BorderSize = 0
        Me.Bt_discomfort.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_discomfort.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_discomfort.ForeColor = System.Drawing.Color.Black
        Me.Bt_discomfort.Image = My.Resources.Resources.object_cube_green_32
        Me.Bt_discomfort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_discomfort.Location = New System.Drawing.Point(0, 124)
        Me.Bt_discomfort.Margin = New System.Windows.Forms.Padding(0)
        Me.Bt_discomfort.Name = "Bt_discomfort"
        Me.Bt_discomfort.Size = New System.Drawing.Size(284, 62)
        Me.Bt_discomfort.TabIndex = 153
        Me.Bt_discomfort.Text = "Bt_discomfort"
        Me.Bt_discomfort.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_discomfort.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Bt_discomfort.UseVisualStyleBackColor = False
        '
        'Bt_cold
        '
        Me.Bt_cold.BackColor = System.Drawing.SystemColors.Control
        Me.Bt_cold.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Bt_cold.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bt_cold.FlatAppearance.BorderSize = 0
        Me.Bt_cold.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_cold.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_cold.ForeColor = System.Drawing.Color.Black
        Me.Bt_cold.Image = My.Resources.Resources.object_cube_blue_32
        Me.Bt_cold.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_cold.Location = New System.Drawing.Point(0, 186)
        Me.Bt_cold.Margin = New System.Windows.Forms.Padding(0)
        Me.Bt_cold.Name = "Bt_cold"
        Me.Bt_cold.Size = New System.Drawing.Size(284, 62)
        Me.Bt_cold.TabIndex = 154
        Me.Bt_cold.Text = "Bt_cold"
        Me.Bt_cold.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_cold.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Bt_cold.UseVisualStyleBackColor = False
        '
        'Bt_hot_7243
        '
        Me.Bt_hot_7243.BackColor = System.Drawing.SystemColors.Control
        Me.Bt_hot_7243.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Bt_hot_7243.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bt_hot_7243.FlatAppearance.BorderSize = 0
        Me.Bt_hot_7243.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_hot_7243.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_hot_7243.ForeColor = System.Drawing.Color.Black
        Me.Bt_hot_7243.Image = My.Resources.Resources.object_cube_yellow_32
        Me.Bt_hot_7243.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_hot_7243.Location = New System.Drawing.Point(0, 248)
        Me.Bt_hot_7243.Margin = New System.Windows.Forms.Padding(0)
        Me.Bt_hot_7243.Name = "Bt_hot_7243"
        Me.Bt_hot_7243.Size = New System.Drawing.Size(284, 62)
        Me.Bt_hot_7243.TabIndex = 155
        Me.Bt_hot_7243.Text = "Bt_hot_7243"
        Me.Bt_hot_7243.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_hot_7243.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Bt_hot_7243.UseVisualStyleBackColor = False
        '
        'Bt_hot_7933
        '
        Me.Bt_hot_7933.BackColor = System.Drawing.SystemColors.Control
        Me.Bt_hot_7933.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Bt_hot_7933.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bt_hot_7933.FlatAppearance.BorderSize = 0
        Me.Bt_hot_7933.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_hot_7933.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_hot_7933.ForeColor = System.Drawing.Color.Black
        Me.Bt_hot_7933.Image = My.Resources.Resources.object_cube_red_32
        Me.Bt_hot_7933.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_hot_7933.Location = New System.Drawing.Point(0, 310)
        Me.Bt_hot_7933.Margin = New System.Windows.Forms.Padding(0)
        Me.Bt_hot_7933.Name = "Bt_hot_7933"
        Me.Bt_hot_7933.Size = New System.Drawing.Size(284, 62)
        Me.Bt_hot_7933.TabIndex = 156
        Me.Bt_hot_7933.Text = "Bt_hot_7933"
        Me.Bt_hot_7933.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_hot_7933.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Bt_hot_7933.UseVisualStyleBackColor = False
        '
        'Bt_biomet
        '
        Me.Bt_biomet.BackColor = System.Drawing.SystemColors.Control
        Me.Bt_biomet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Bt_biomet.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bt_biomet.FlatAppearance.BorderSize = 0
        Me.Bt_biomet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_biomet.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_biomet.ForeColor = System.Drawing.Color.Black
        Me.Bt_biomet.Image = My.Resources.Resources.shapes_32
        Me.Bt_biomet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_biomet.Location = New System.Drawing.Point(0, 372)
        Me.Bt_biomet.Margin = New System.Windows.Forms.Padding(0)
        Me.Bt_biomet.Name = "Bt_biomet"
        Me.Bt_biomet.Size = New System.Drawing.Size(284, 62)
        Me.Bt_biomet.TabIndex = 157
        Me.Bt_biomet.Text = "Bt_biomet"
        Me.Bt_biomet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_biomet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Bt_biomet.UseVisualStyleBackColor = False
        '
        'Bt_exit
        '
        Me.Bt_exit.BackColor = System.Drawing.SystemColors.Control
        Me.Bt_exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Bt_exit.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bt_exit.FlatAppearance.BorderSize = 0
        Me.Bt_exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_exit.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_exit.ForeColor = System.Drawing.Color.Black
        Me.Bt_exit.Image = My.Resources.Resources.door_exit_32
        Me.Bt_exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_exit.Location = New System.Drawing.Point(0, 434)
        Me.Bt_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.Bt_exit.Name = "Bt_exit"
        Me.Bt_exit.Size = New System.Drawing.Size(284, 62)
        Me.Bt_exit.TabIndex = 158
        Me.Bt_exit.Text = "Bt_exit"
        Me.Bt_exit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_exit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Bt_exit.UseVisualStyleBackColor = False
        '
        'FormCalcolatrice1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(284, 508)
        Me.Controls.Add(Me.Bt_exit)
        Me.Controls.Add(Me.Bt_biomet)
        Me.Controls.Add(Me.Bt_hot_7933)
        Me.Controls.Add(Me.Bt_hot_7243)
        Me.Controls.Add(Me.Bt_cold)
        Me.Controls.Add(Me.Bt_discomfort)
        Me.Controls.Add(Me.Bt_moderato)
        Me.Controls.Add(Me.Bt_psico)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormCalcolatrice1"
        Me.Text = "FormCalcolatrice1"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Bt_psico As System.Windows.Forms.Button
    Friend WithEvents Bt_moderato As System.Windows.Forms.Button
    Friend WithEvents Bt_discomfort As System.Windows.Forms.Button
    Friend WithEvents Bt_cold As System.Windows.Forms.Button
    Friend WithEvents Bt_hot_7243 As System.Windows.Forms.Button
    Friend WithEvents Bt_hot_7933 As System.Windows.Forms.Button
    Friend WithEvents Bt_biomet As System.Windows.Forms.Button
    Friend WithEvents Bt_exit As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
