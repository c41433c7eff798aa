<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRichiestaLicenza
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Lb_rivenditore = New System.Windows.Forms.Label()
        Me.Val_rivenditore = New System.Windows.Forms.TextBox()
        Me.Lb_azienda = New System.Windows.Forms.Label()
        Me.Val_azienda = New System.Windows.Forms.TextBox()
        Me.Lb_indirizzo = New System.Windows.Forms.Label()
        Me.Val_indirizzo = New System.Windows.Forms.TextBox()
        Me.Lb_citta = New System.Windows.Forms.Label()
        Me.Val_citta = New System.Windows.Forms.TextBox()
        Me.Lb_provincia = New System.Windows.Forms.Label()
        Me.Val_provincia = New System.Windows.Forms.TextBox()
        Me.Lb_cap = New System.Windows.Forms.Label()
        Me.Val_cap = New System.Windows.Forms.TextBox()
        Me.Lb_stato = New System.Windows.Forms.Label()
        Me.Val_stato = New System.Windows.Forms.TextBox()
        Me.Lb_referente = New System.Windows.Forms.Label()
        Me.Val_referente = New System.Windows.Forms.TextBox()
        Me.Lb_telefono = New System.Windows.Forms.Label()
        Me.Val_telefono = New System.Windows.Forms.TextBox()
        Me.Lb_fax = New System.Windows.Forms.Label()
        Me.Val_fax = New System.Windows.Forms.TextBox()
        Me.Lb_email = New System.Windows.Forms.Label()
        Me.Val_email = New System.Windows.Forms.TextBox()
        Me.Lb_sn = New System.Windows.Forms.Label()
        Me.Val_sn = New System.Windows.Forms.TextBox()
        Me.CB_freddi = New System.Windows.Forms.CheckBox()
        Me.CB_discomfort = New System.Windows.Forms.CheckBox()
        Me.CB_caldi = New System.Windows.Forms.CheckBox()
        Me.CB_progB = New System.Windows.Forms.CheckBox()
        Me.CB_progC = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Bt_print = New System.Windows.Forms.Button()
        Me.Bt_moduli = New System.Windows.Forms.Button()
        Me.Bt_exit = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 36.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 64.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_rivenditore, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_rivenditore, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_azienda, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_azienda, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_indirizzo, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_indirizzo, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_citta, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_citta, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_provincia, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_provincia, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_cap, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_cap, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_stato, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_stato, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_referente, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_referente, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_telefono, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_telefono, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_fax, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_fax, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_email, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_email, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_sn, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_sn, 1, 11)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(16, 12)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 12
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(624, 348)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Lb_rivenditore
        '
        Me.Lb_rivenditore.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_rivenditore.AutoSize = True
        Me.Lb_rivenditore.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_rivenditore.Name = "Lb_rivenditore"
        Me.Lb_rivenditore.TabIndex = 50
        Me.Lb_rivenditore.Text = "Lb_rivenditore"
        '
        'Val_rivenditore
        '
        Me.Val_rivenditore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Val_rivenditore.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Val_rivenditore.Name = "Val_rivenditore"
        Me.Val_rivenditore.TabIndex = 1
        '
        'Lb_azienda
        '
        Me.Lb_azienda.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_azienda.AutoSize = True
        Me.Lb_azienda.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_azienda.Name = "Lb_azienda"
        Me.Lb_azienda.TabIndex = 51
        Me.Lb_azienda.Text = "Lb_azienda"
        '
        'Val_azienda
        '
        Me.Val_azienda.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Val_azienda.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Val_azienda.Name = "Val_azienda"
        Me.Val_azienda.TabIndex = 2
        '
        'Lb_indirizzo
        '
        Me.Lb_indirizzo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_indirizzo.AutoSize = True
        Me.Lb_indirizzo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_indirizzo.Name = "Lb_indirizzo"
        Me.Lb_indirizzo.TabIndex = 52
        Me.Lb_indirizzo.Text = "Lb_indirizzo"
        '
        'Val_indirizzo
        '
        Me.Val_indirizzo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Val_indirizzo.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Val_indirizzo.Name = "Val_indirizzo"
        Me.Val_indirizzo.TabIndex = 3
        '
        'Lb_citta
        '
        Me.Lb_citta.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_citta.AutoSize = True
        Me.Lb_citta.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_citta.Name = "Lb_citta"
        Me.Lb_citta.TabIndex = 53
        Me.Lb_citta.Text = "Lb_citta"
        '
        'Val_citta
        '
        Me.Val_citta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Val_citta.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Val_citta.Name = "Val_citta"
        Me.Val_citta.TabIndex = 4
        '
        'Lb_provincia
        '
        Me.Lb_provincia.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_provincia.AutoSize = True
        Me.Lb_provincia.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_provincia.Name = "Lb_provincia"
        Me.Lb_provincia.TabIndex = 54
        Me.Lb_provincia.Text = "Lb_provincia"
        '
        'Val_provincia
        '
        Me.Val_provincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Val_provincia.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Val_provincia.Name = "Val_provincia"
        Me.Val_provincia.TabIndex = 5
        '
        'Lb_cap
        '
        Me.Lb_cap.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_cap.AutoSize = True
        Me.Lb_cap.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_cap.Name = "Lb_cap"
        Me.Lb_cap.TabIndex = 55
        Me.Lb_cap.Text = "Lb_cap"
        '
        'Val_cap
        '
        Me.Val_cap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Val_cap.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Val_cap.Name = "Val_cap"
        Me.Val_cap.TabIndex = 6
        '
        'Lb_stato
        '
        Me.Lb_stato.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_stato.AutoSize = True
        Me.Lb_stato.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_stato.Name = "Lb_stato"
        Me.Lb_stato.TabIndex = 56
        Me.Lb_stato.Text = "Lb_stato"
        '
        'Val_stato
        '
        Me.Val_stato.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Val_stato.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Val_stato.Name = "Val_stato"
        Me.Val_stato.TabIndex = 7
        '
        'Lb_referente
        '
        Me.Lb_referente.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_referente.AutoSize = True
        Me.Lb_referente.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_referente.Name = "Lb_referente"
        Me.Lb_referente.TabIndex = 57
        Me.Lb_referente.Text = "Lb_referente"
        '
        'Val_referente
        '
        Me.Val_referente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Val_referente.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Val_referente.Name = "Val_referente"
        Me.Val_referente.TabIndex = 8
        '
        'Lb_telefono
        '
        Me.Lb_telefono.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_telefono.AutoSize = True
        Me.Lb_telefono.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_telefono.Name = "Lb_telefono"
        Me.Lb_telefono.TabIndex = 58
        Me.Lb_telefono.Text = "Lb_telefono"
        '
        'Val_telefono
        '
        Me.Val_telefono.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Val_telefono.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Val_telefono.Name = "Val_telefono"
        Me.Val_telefono.TabIndex = 9
        '
        'Lb_fax
        '
        Me.Lb_fax.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_fax.AutoSize = True
        Me.Lb_fax.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_fax.Name = "Lb_fax"
        Me.Lb_fax.TabIndex = 59
        Me.Lb_fax.Text = "Lb_fax"
        '
        'Val_fax
        '
        Me.Val_fax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Val_fax.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Val_fax.Name = "Val_fax"
        Me.Val_fax.TabIndex = 10
        '
        'Lb_email
        '
        Me.Lb_email.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_email.AutoSize = True
        Me.Lb_email.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_email.Name = "Lb_email"
        Me.Lb_email.TabIndex = 60
        Me.Lb_email.Text = "Lb_email"
        '
        'Val_email
        '
        Me.Val_email.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Val_email.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Val_email.Name = "Val_email"
        Me.Val_email.TabIndex = 11
        '
        'Lb_sn
        '
        Me.Lb_sn.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_sn.AutoSize = True
        Me.Lb_sn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_sn.Name = "Lb_sn"
        Me.Lb_sn.TabIndex = 61
        Me.Lb_sn.Text = "Lb_sn"
        '
        'Val_sn
        '
        Me.Val_sn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Val_sn.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Val_sn.Name = "Val_sn"
        Me.Val_sn.TabIndex = 12
        '
        'CB_freddi
        '
        Me.CB_freddi.AutoSize = True
        Me.CB_freddi.Location = New System.Drawing.Point(12, 24)
        Me.CB_freddi.Name = "CB_freddi"
        Me.CB_freddi.TabIndex = 20
        Me.CB_freddi.Text = "CB_freddi"
        Me.CB_freddi.UseVisualStyleBackColor = True
        '
        'CB_discomfort
        '
        Me.CB_discomfort.AutoSize = True
        Me.CB_discomfort.Location = New System.Drawing.Point(12, 50)
        Me.CB_discomfort.Name = "CB_discomfort"
        Me.CB_discomfort.TabIndex = 21
        Me.CB_discomfort.Text = "CB_discomfort"
        Me.CB_discomfort.UseVisualStyleBackColor = True
        '
        'CB_caldi
        '
        Me.CB_caldi.AutoSize = True
        Me.CB_caldi.Location = New System.Drawing.Point(12, 76)
        Me.CB_caldi.Name = "CB_caldi"
        Me.CB_caldi.TabIndex = 22
        Me.CB_caldi.Text = "CB_caldi"
        Me.CB_caldi.UseVisualStyleBackColor = True
        '
        'CB_progB
        '
        Me.CB_progB.AutoSize = True
        Me.CB_progB.Location = New System.Drawing.Point(12, 102)
        Me.CB_progB.Name = "CB_progB"
        Me.CB_progB.TabIndex = 23
        Me.CB_progB.Text = "CB_progB"
        Me.CB_progB.UseVisualStyleBackColor = True
        '
        'CB_progC
        '
        Me.CB_progC.AutoSize = True
        Me.CB_progC.Location = New System.Drawing.Point(12, 128)
        Me.CB_progC.Name = "CB_progC"
        Me.CB_progC.TabIndex = 24
        Me.CB_progC.Text = "CB_progC"
        Me.CB_progC.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CB_freddi)
        Me.GroupBox1.Controls.Add(Me.CB_discomfort)
        Me.GroupBox1.Controls.Add(Me.CB_caldi)
        Me.GroupBox1.Controls.Add(Me.CB_progB)
        Me.GroupBox1.Controls.Add(Me.CB_progC)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 368)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(624, 160)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'Bt_print
        '
        Me.Bt_print.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Bt_print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_print.ForeColor = System.Drawing.Color.White
        Me.Bt_print.Image = Global.RenviFen.My.Resources.Resources.printer_32
        Me.Bt_print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_print.Location = New System.Drawing.Point(16, 568)
        Me.Bt_print.Margin = New System.Windows.Forms.Padding(5)
        Me.Bt_print.Name = "Bt_print"
        Me.Bt_print.Size = New System.Drawing.Size(200, 62)
        Me.Bt_print.TabIndex = 90
        Me.Bt_print.Text = "Bt_print"
        Me.Bt_print.UseVisualStyleBackColor = False
        '
        'Bt_moduli
        '
        Me.Bt_moduli.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Bt_moduli.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_moduli.ForeColor = System.Drawing.Color.White
        Me.Bt_moduli.Image = Global.RenviFen.My.Resources.Resources.info_32
        Me.Bt_moduli.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_moduli.Location = New System.Drawing.Point(228, 568)
        Me.Bt_moduli.Margin = New System.Windows.Forms.Padding(5)
        Me.Bt_moduli.Name = "Bt_moduli"
        Me.Bt_moduli.Size = New System.Drawing.Size(200, 62)
        Me.Bt_moduli.TabIndex = 95
        Me.Bt_moduli.Text = "Bt_moduli"
        Me.Bt_moduli.UseVisualStyleBackColor = False
        '
        'Bt_exit
        '
        Me.Bt_exit.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Bt_exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_exit.ForeColor = System.Drawing.Color.White
        Me.Bt_exit.Image = Global.RenviFen.My.Resources.Resources.door_exit_32
        Me.Bt_exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_exit.Location = New System.Drawing.Point(440, 568)
        Me.Bt_exit.Margin = New System.Windows.Forms.Padding(5)
        Me.Bt_exit.Name = "Bt_exit"
        Me.Bt_exit.Size = New System.Drawing.Size(200, 62)
        Me.Bt_exit.TabIndex = 100
        Me.Bt_exit.Text = "Bt_exit"
        Me.Bt_exit.UseVisualStyleBackColor = False
        '
        'FormRichiestaLicenza
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Bt_exit
        Me.ClientSize = New System.Drawing.Size(656, 646)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Bt_print)
        Me.Controls.Add(Me.Bt_moduli)
        Me.Controls.Add(Me.Bt_exit)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRichiestaLicenza"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRichiestaLicenza"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Lb_rivenditore As Label
    Friend WithEvents Val_rivenditore As TextBox
    Friend WithEvents Lb_azienda As Label
    Friend WithEvents Val_azienda As TextBox
    Friend WithEvents Lb_indirizzo As Label
    Friend WithEvents Val_indirizzo As TextBox
    Friend WithEvents Lb_citta As Label
    Friend WithEvents Val_citta As TextBox
    Friend WithEvents Lb_provincia As Label
    Friend WithEvents Val_provincia As TextBox
    Friend WithEvents Lb_cap As Label
    Friend WithEvents Val_cap As TextBox
    Friend WithEvents Lb_stato As Label
    Friend WithEvents Val_stato As TextBox
    Friend WithEvents Lb_referente As Label
    Friend WithEvents Val_referente As TextBox
    Friend WithEvents Lb_telefono As Label
    Friend WithEvents Val_telefono As TextBox
    Friend WithEvents Lb_fax As Label
    Friend WithEvents Val_fax As TextBox
    Friend WithEvents Lb_email As Label
    Friend WithEvents Val_email As TextBox
    Friend WithEvents Lb_sn As Label
    Friend WithEvents Val_sn As TextBox
    Friend WithEvents CB_freddi As CheckBox
    Friend WithEvents CB_discomfort As CheckBox
    Friend WithEvents CB_caldi As CheckBox
    Friend WithEvents CB_progB As CheckBox
    Friend WithEvents CB_progC As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Bt_print As Button
    Friend WithEvents Bt_moduli As Button
    Friend WithEvents Bt_exit As Button
End Class
