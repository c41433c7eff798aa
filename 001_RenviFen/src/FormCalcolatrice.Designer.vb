<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCalcolatrice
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCalcolatrice))
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.ToolStripContainer2 = New System.Windows.Forms.ToolStripContainer()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripContainer1.SuspendLayout()
        Me.ToolStripContainer2.ContentPanel.SuspendLayout()
        Me.ToolStripContainer2.LeftToolStripPanel.SuspendLayout()
        Me.ToolStripContainer2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.BottomToolStripPanel
        '
        Me.ToolStripContainer1.BottomToolStripPanelVisible = False
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(2, 513)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.LeftToolStripPanelVisible = False
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        '
        'ToolStripContainer1.RightToolStripPanel
        '
        Me.ToolStripContainer1.RightToolStripPanel.Padding = New System.Windows.Forms.Padding(25, 0, 0, 0)
        Me.ToolStripContainer1.RightToolStripPanelVisible = False
        Me.ToolStripContainer1.Size = New System.Drawing.Size(2, 538)
        Me.ToolStripContainer1.TabIndex = 11
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer2
        '
        '
        'ToolStripContainer2.BottomToolStripPanel
        '
        Me.ToolStripContainer2.BottomToolStripPanelVisible = False
        '
        'ToolStripContainer2.ContentPanel
        '
        Me.ToolStripContainer2.ContentPanel.AutoScroll = True
        Me.ToolStripContainer2.ContentPanel.Controls.Add(Me.ToolStripContainer1)
        Me.ToolStripContainer2.ContentPanel.Size = New System.Drawing.Size(2, 538)
        Me.ToolStripContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'ToolStripContainer2.LeftToolStripPanel
        '
        Me.ToolStripContainer2.LeftToolStripPanel.Controls.Add(Me.ToolStrip1)
        Me.ToolStripContainer2.LeftToolStripPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ToolStripContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer2.Name = "ToolStripContainer2"
        Me.ToolStripContainer2.RightToolStripPanelVisible = False
        Me.ToolStripContainer2.Size = New System.Drawing.Size(303, 538)
        Me.ToolStripContainer2.TabIndex = 12
        Me.ToolStripContainer2.Text = "ToolStripContainer2"
        Me.ToolStripContainer2.TopToolStripPanelVisible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton8, Me.ToolStripButton9, Me.ToolStripButton10, Me.ToolStripButton11, Me.ToolStripButton13, Me.ToolStripButton14, Me.ToolStripButton1, Me.ToolStripButton12})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(301, 506)
        Me.ToolStrip1.TabIndex = 11
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.AccessibleName = ""
        Me.ToolStripButton8.AutoSize = False
        Me.ToolStripButton8.Font = New System.Drawing.Font("Verdana", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton8.ForeColor = System.Drawing.Color.DarkBlue
        Me.ToolStripButton8.Image = My.Resources.Resources.chart_spline_32
        Me.ToolStripButton8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(300, 60)
        Me.ToolStripButton8.Tag = ""
        Me.ToolStripButton8.Text = "psico"
        Me.ToolStripButton8.ToolTipText = "Ambienti moderati"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.AccessibleName = ""
        Me.ToolStripButton9.AutoSize = False
        Me.ToolStripButton9.Font = New System.Drawing.Font("Verdana", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton9.ForeColor = System.Drawing.Color.DarkBlue
        Me.ToolStripButton9.Image = My.Resources.Resources.object_cube_green_32
        Me.ToolStripButton9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(300, 60)
        Me.ToolStripButton9.Tag = ""
        Me.ToolStripButton9.Text = "moderato"
        Me.ToolStripButton9.ToolTipText = "Ambienti moderati"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.AccessibleName = ""
        Me.ToolStripButton10.AutoSize = False
        Me.ToolStripButton10.Font = New System.Drawing.Font("Verdana", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton10.ForeColor = System.Drawing.Color.DarkBlue
        Me.ToolStripButton10.Image = My.Resources.Resources.object_cube_green_32
        Me.ToolStripButton10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton10.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(300, 60)
        Me.ToolStripButton10.Tag = ""
        Me.ToolStripButton10.Text = "discomfort"
        Me.ToolStripButton10.ToolTipText = "Ambienti moderati"
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.AccessibleName = ""
        Me.ToolStripButton11.AutoSize = False
        Me.ToolStripButton11.Font = New System.Drawing.Font("Verdana", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton11.ForeColor = System.Drawing.Color.DarkBlue
        Me.ToolStripButton11.Image = My.Resources.Resources.object_cube_blue_32
        Me.ToolStripButton11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(300, 60)
        Me.ToolStripButton11.Tag = ""
        Me.ToolStripButton11.Text = "freddo"
        Me.ToolStripButton11.ToolTipText = "Ambienti moderati"
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.AccessibleName = ""
        Me.ToolStripButton13.AutoSize = False
        Me.ToolStripButton13.Font = New System.Drawing.Font("Verdana", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton13.ForeColor = System.Drawing.Color.DarkBlue
        Me.ToolStripButton13.Image = My.Resources.Resources.object_cube_yellow_32
        Me.ToolStripButton13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton13.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(300, 60)
        Me.ToolStripButton13.Tag = ""
        Me.ToolStripButton13.Text = "caldo"
        Me.ToolStripButton13.ToolTipText = "Ambienti moderati"
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.AccessibleName = ""
        Me.ToolStripButton14.AutoSize = False
        Me.ToolStripButton14.Font = New System.Drawing.Font("Verdana", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton14.ForeColor = System.Drawing.Color.DarkBlue
        Me.ToolStripButton14.Image = My.Resources.Resources.object_cube_red_32
        Me.ToolStripButton14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton14.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(300, 60)
        Me.ToolStripButton14.Tag = ""
        Me.ToolStripButton14.Text = "severocaldo"
        Me.ToolStripButton14.ToolTipText = "Ambienti moderati"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AccessibleName = ""
        Me.ToolStripButton1.AutoSize = False
        Me.ToolStripButton1.Font = New System.Drawing.Font("Verdana", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton1.ForeColor = System.Drawing.Color.DarkBlue
        Me.ToolStripButton1.Image = My.Resources.Resources.shapes_32
        Me.ToolStripButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(300, 60)
        Me.ToolStripButton1.Tag = ""
        Me.ToolStripButton1.Text = "biometeorologici"
        Me.ToolStripButton1.ToolTipText = "Ambienti moderati"
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.AccessibleName = ""
        Me.ToolStripButton12.AutoSize = False
        Me.ToolStripButton12.Font = New System.Drawing.Font("Verdana", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton12.ForeColor = System.Drawing.Color.DarkBlue
        Me.ToolStripButton12.Image = My.Resources.Resources.door_exit_32
        Me.ToolStripButton12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton12.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(300, 60)
        Me.ToolStripButton12.Tag = ""
        Me.ToolStripButton12.Text = "esci"
        '
        'FormCalcolatrice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(303, 538)
        Me.Controls.Add(Me.ToolStripContainer2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(311, 39)
        Me.Name = "FormCalcolatrice"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FormCalcolatrice"
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.ToolStripContainer2.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer2.LeftToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer2.LeftToolStripPanel.PerformLayout()
        Me.ToolStripContainer2.ResumeLayout(False)
        Me.ToolStripContainer2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents ToolStripContainer2 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
End Class
