<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChartSettingsDialog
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ApplyToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.AddGraphToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ExitToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DG_SetupGraphs = New System.Windows.Forms.DataGridView()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DG_SetupGraphs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ApplyToolStripButton, Me.AddGraphToolStripButton, Me.ExitToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1000, 60)
        Me.ToolStrip1.TabIndex = 0
        '
        'ApplyToolStripButton
        '
        Me.ApplyToolStripButton.Image = My.Resources.Resources.ok_green_32
        Me.ApplyToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ApplyToolStripButton.Name = "ApplyToolStripButton"
        Me.ApplyToolStripButton.Size = New System.Drawing.Size(60, 57)
        Me.ApplyToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AddGraphToolStripButton
        '
        Me.AddGraphToolStripButton.Image = My.Resources.Resources.chart_area_32
        Me.AddGraphToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AddGraphToolStripButton.Name = "AddGraphToolStripButton"
        Me.AddGraphToolStripButton.Size = New System.Drawing.Size(60, 57)
        Me.AddGraphToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ExitToolStripButton
        '
        Me.ExitToolStripButton.Image = My.Resources.Resources.door_exit_32
        Me.ExitToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExitToolStripButton.Name = "ExitToolStripButton"
        Me.ExitToolStripButton.Size = New System.Drawing.Size(60, 57)
        Me.ExitToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'DG_SetupGraphs
        '
        Me.DG_SetupGraphs.AllowUserToAddRows = False
        Me.DG_SetupGraphs.AllowUserToDeleteRows = False
        Me.DG_SetupGraphs.AllowUserToResizeRows = False
        Me.DG_SetupGraphs.BackgroundColor = System.Drawing.Color.White
        Me.DG_SetupGraphs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_SetupGraphs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DG_SetupGraphs.Location = New System.Drawing.Point(0, 60)
        Me.DG_SetupGraphs.Name = "DG_SetupGraphs"
        Me.DG_SetupGraphs.RowHeadersWidth = 60
        Me.DG_SetupGraphs.Size = New System.Drawing.Size(1000, 340)
        Me.DG_SetupGraphs.TabIndex = 1
        '
        'ChartSettingsDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 400)
        Me.Controls.Add(Me.DG_SetupGraphs)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "ChartSettingsDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ChartSettingsDialog"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DG_SetupGraphs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ApplyToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents AddGraphToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ExitToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DG_SetupGraphs As System.Windows.Forms.DataGridView
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
End Class
