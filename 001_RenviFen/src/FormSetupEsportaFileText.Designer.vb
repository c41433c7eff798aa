<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSetupEsportaFileText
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
        Me.Lb_data = New System.Windows.Forms.Label()
        Me.Lb_ora = New System.Windows.Forms.Label()
        Me.Lb_decimale = New System.Windows.Forms.Label()
        Me.Lb_campo = New System.Windows.Forms.Label()
        Me.Val_data = New System.Windows.Forms.TextBox()
        Me.Val_ora = New System.Windows.Forms.TextBox()
        Me.Val_decimale = New System.Windows.Forms.TextBox()
        Me.Val_campo = New System.Windows.Forms.TextBox()
        Me.Bt_apply = New System.Windows.Forms.Button()
        Me.Bt_exit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lb_data
        '
        Me.Lb_data.Location = New System.Drawing.Point(12, 15)
        Me.Lb_data.Name = "Lb_data"
        Me.Lb_data.Size = New System.Drawing.Size(200, 20)
        Me.Lb_data.TabIndex = 0
        '
        'Lb_ora
        '
        Me.Lb_ora.Location = New System.Drawing.Point(12, 45)
        Me.Lb_ora.Name = "Lb_ora"
        Me.Lb_ora.Size = New System.Drawing.Size(200, 20)
        Me.Lb_ora.TabIndex = 2
        '
        'Lb_decimale
        '
        Me.Lb_decimale.Location = New System.Drawing.Point(12, 75)
        Me.Lb_decimale.Name = "Lb_decimale"
        Me.Lb_decimale.Size = New System.Drawing.Size(200, 20)
        Me.Lb_decimale.TabIndex = 4
        '
        'Lb_campo
        '
        Me.Lb_campo.Location = New System.Drawing.Point(12, 105)
        Me.Lb_campo.Name = "Lb_campo"
        Me.Lb_campo.Size = New System.Drawing.Size(200, 20)
        Me.Lb_campo.TabIndex = 6
        '
        'Val_data
        '
        Me.Val_data.Location = New System.Drawing.Point(220, 12)
        Me.Val_data.MaxLength = 2
        Me.Val_data.Name = "Val_data"
        Me.Val_data.Size = New System.Drawing.Size(40, 20)
        Me.Val_data.TabIndex = 1
        '
        'Val_ora
        '
        Me.Val_ora.Location = New System.Drawing.Point(220, 42)
        Me.Val_ora.MaxLength = 2
        Me.Val_ora.Name = "Val_ora"
        Me.Val_ora.Size = New System.Drawing.Size(40, 20)
        Me.Val_ora.TabIndex = 3
        '
        'Val_decimale
        '
        Me.Val_decimale.Location = New System.Drawing.Point(220, 72)
        Me.Val_decimale.MaxLength = 2
        Me.Val_decimale.Name = "Val_decimale"
        Me.Val_decimale.Size = New System.Drawing.Size(40, 20)
        Me.Val_decimale.TabIndex = 5
        '
        'Val_campo
        '
        Me.Val_campo.Location = New System.Drawing.Point(220, 102)
        Me.Val_campo.MaxLength = 2
        Me.Val_campo.Name = "Val_campo"
        Me.Val_campo.Size = New System.Drawing.Size(40, 20)
        Me.Val_campo.TabIndex = 7
        '
        'Bt_apply
        '
        Me.Bt_apply.Location = New System.Drawing.Point(110, 140)
        Me.Bt_apply.Name = "Bt_apply"
        Me.Bt_apply.Size = New System.Drawing.Size(75, 28)
        Me.Bt_apply.TabIndex = 8
        Me.Bt_apply.UseVisualStyleBackColor = True
        '
        'Bt_exit
        '
        Me.Bt_exit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Bt_exit.Location = New System.Drawing.Point(191, 140)
        Me.Bt_exit.Name = "Bt_exit"
        Me.Bt_exit.Size = New System.Drawing.Size(75, 28)
        Me.Bt_exit.TabIndex = 9
        Me.Bt_exit.UseVisualStyleBackColor = True
        '
        'FormSetupEsportaFileText
        '
        Me.AcceptButton = Me.Bt_apply
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Bt_exit
        Me.ClientSize = New System.Drawing.Size(280, 180)
        Me.Controls.Add(Me.Bt_exit)
        Me.Controls.Add(Me.Bt_apply)
        Me.Controls.Add(Me.Val_campo)
        Me.Controls.Add(Me.Val_decimale)
        Me.Controls.Add(Me.Val_ora)
        Me.Controls.Add(Me.Val_data)
        Me.Controls.Add(Me.Lb_campo)
        Me.Controls.Add(Me.Lb_decimale)
        Me.Controls.Add(Me.Lb_ora)
        Me.Controls.Add(Me.Lb_data)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSetupEsportaFileText"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormSetupEsportaFileText"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Lb_data As System.Windows.Forms.Label
    Friend WithEvents Lb_ora As System.Windows.Forms.Label
    Friend WithEvents Lb_decimale As System.Windows.Forms.Label
    Friend WithEvents Lb_campo As System.Windows.Forms.Label
    Friend WithEvents Val_data As System.Windows.Forms.TextBox
    Friend WithEvents Val_ora As System.Windows.Forms.TextBox
    Friend WithEvents Val_decimale As System.Windows.Forms.TextBox
    Friend WithEvents Val_campo As System.Windows.Forms.TextBox
    Friend WithEvents Bt_apply As System.Windows.Forms.Button
    Friend WithEvents Bt_exit As System.Windows.Forms.Button
End Class
