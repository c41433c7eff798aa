<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAttivazioneModuli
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
        Me.Lb_modulo = New System.Windows.Forms.Label()
        Me.ComboBox_modulo = New System.Windows.Forms.ComboBox()
        Me.Lb_sn = New System.Windows.Forms.Label()
        Me.Val_sn = New System.Windows.Forms.TextBox()
        Me.Lb_codice = New System.Windows.Forms.Label()
        Me.Val_codice = New System.Windows.Forms.TextBox()
        Me.Bt_apply = New System.Windows.Forms.Button()
        Me.Bt_exit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lb_modulo
        '
        Me.Lb_modulo.AutoSize = True
        Me.Lb_modulo.Location = New System.Drawing.Point(16, 19)
        Me.Lb_modulo.Name = "Lb_modulo"
        Me.Lb_modulo.TabIndex = 10
        Me.Lb_modulo.Text = "Lb_modulo"
        '
        'ComboBox_modulo
        '
        Me.ComboBox_modulo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_modulo.Location = New System.Drawing.Point(240, 16)
        Me.ComboBox_modulo.Name = "ComboBox_modulo"
        Me.ComboBox_modulo.Size = New System.Drawing.Size(400, 24)
        Me.ComboBox_modulo.TabIndex = 1
        '
        'Lb_sn
        '
        Me.Lb_sn.AutoSize = True
        Me.Lb_sn.Location = New System.Drawing.Point(16, 55)
        Me.Lb_sn.Name = "Lb_sn"
        Me.Lb_sn.TabIndex = 11
        Me.Lb_sn.Text = "Lb_sn"
        '
        'Val_sn
        '
        Me.Val_sn.Location = New System.Drawing.Point(240, 52)
        Me.Val_sn.Name = "Val_sn"
        Me.Val_sn.Size = New System.Drawing.Size(400, 23)
        Me.Val_sn.TabIndex = 2
        '
        'Lb_codice
        '
        Me.Lb_codice.AutoSize = True
        Me.Lb_codice.Location = New System.Drawing.Point(16, 90)
        Me.Lb_codice.Name = "Lb_codice"
        Me.Lb_codice.TabIndex = 12
        Me.Lb_codice.Text = "Lb_codice"
        '
        'Val_codice
        '
        Me.Val_codice.BackColor = System.Drawing.Color.White
        Me.Val_codice.Font = New System.Drawing.Font("Courier New", 10.0!)
        Me.Val_codice.Location = New System.Drawing.Point(16, 114)
        Me.Val_codice.Multiline = True
        Me.Val_codice.Name = "Val_codice"
        Me.Val_codice.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Val_codice.Size = New System.Drawing.Size(624, 130)
        Me.Val_codice.TabIndex = 3
        '
        'Bt_apply
        '
        Me.Bt_apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Bt_apply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_apply.ForeColor = System.Drawing.Color.White
        Me.Bt_apply.Image = Global.RenviFen.My.Resources.Resources.sbloccare_32
        Me.Bt_apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_apply.Location = New System.Drawing.Point(16, 260)
        Me.Bt_apply.Margin = New System.Windows.Forms.Padding(5)
        Me.Bt_apply.Name = "Bt_apply"
        Me.Bt_apply.Size = New System.Drawing.Size(307, 62)
        Me.Bt_apply.TabIndex = 90
        Me.Bt_apply.Text = "Bt_apply"
        Me.Bt_apply.UseVisualStyleBackColor = False
        '
        'Bt_exit
        '
        Me.Bt_exit.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Bt_exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_exit.ForeColor = System.Drawing.Color.White
        Me.Bt_exit.Image = Global.RenviFen.My.Resources.Resources.door_exit_32
        Me.Bt_exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_exit.Location = New System.Drawing.Point(333, 260)
        Me.Bt_exit.Margin = New System.Windows.Forms.Padding(5)
        Me.Bt_exit.Name = "Bt_exit"
        Me.Bt_exit.Size = New System.Drawing.Size(307, 62)
        Me.Bt_exit.TabIndex = 100
        Me.Bt_exit.Text = "Bt_exit"
        Me.Bt_exit.UseVisualStyleBackColor = False
        '
        'FormAttivazioneModuli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Bt_exit
        Me.ClientSize = New System.Drawing.Size(656, 338)
        Me.Controls.Add(Me.Lb_modulo)
        Me.Controls.Add(Me.ComboBox_modulo)
        Me.Controls.Add(Me.Lb_sn)
        Me.Controls.Add(Me.Val_sn)
        Me.Controls.Add(Me.Lb_codice)
        Me.Controls.Add(Me.Val_codice)
        Me.Controls.Add(Me.Bt_apply)
        Me.Controls.Add(Me.Bt_exit)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAttivazioneModuli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormAttivazioneModuli"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lb_modulo As Label
    Friend WithEvents ComboBox_modulo As ComboBox
    Friend WithEvents Lb_sn As Label
    Friend WithEvents Val_sn As TextBox
    Friend WithEvents Lb_codice As Label
    Friend WithEvents Val_codice As TextBox
    Friend WithEvents Bt_apply As Button
    Friend WithEvents Bt_exit As Button
End Class
